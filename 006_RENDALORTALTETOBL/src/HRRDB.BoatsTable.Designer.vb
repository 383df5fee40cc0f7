Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblBoatsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblBoatsRow)
        
        Private Sub tblBoatsDataTable_ColumnChanging(ByVal sender As Global.System.Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs) _
				Handles Me.ColumnChanging
            
            If ((Not (Me.DataSet) Is Nothing)  _
                        AndAlso DirectCast(Me.DataSet,HRRDB).AllowEventsToBeRaised) Then
                If (String.Compare(e.Column.ColumnName, "Config", False) = 0) Then
                    If ((e.ProposedValue Is Nothing)  _
                                OrElse (String.Compare(CType(e.ProposedValue,String),String.Empty,False) = 0)) Then
                        e.ProposedValue = "-/-/-/-/0"
                    End If
                End If
            End If
        End Sub
        
        Private Sub tblBoatsDataTable_ColumnChanged(ByVal sender As Global.System.Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs) _
				Handles Me.ColumnChanged
            If ((Not (Me.DataSet) Is Nothing)  _
                        AndAlso DirectCast(Me.DataSet,HRRDB).AllowEventsToBeRaised) Then
                If (String.Compare(e.Column.ColumnName, "SailText", False) = 0) Then
                    e.Row("SailNumber") = BL.RENDALORBase.ExtractIntegerNumber(DirectCast(e.Row("SailText"), String))
                ElseIf (String.Compare(e.Column.ColumnName, "BowNumber", False) = 0) Then
                    e.Row("BowNumberSort") = BL.RENDALORBase.GenerateBowNumberSort(DirectCast(e.Row("BowNumber"), String))
                End If
            End If
        End Sub
        
        '================================================================
        ' Update sail number fields in all boat records after major change
        Public Sub UpdateSailNumbers()

            For Each rowBoat As tblBoatsRow In Me.Rows
                rowBoat.SailNumber = BL.RENDALORBase.ExtractIntegerNumber(rowBoat.SailText)
            Next

        End Sub

        ' Mark as selected all boats that have no results against any of their handicaps
        '  - returns the number of boats selected
        Public Function SelectBoatsWithNoResults() As Integer
            Dim selectedCount As Integer = 0
            For Each rowBoat As tblBoatsRow In Me.Rows
                rowBoat.Selected = True
                For Each rowHcap As tblHcapsRow In rowBoat.GettblHcapsRows()
                    If rowHcap.GettblResultsRows().Length > 0 Then
                        rowBoat.Selected = False
                        Exit For
                    End If
                Next
                If rowBoat.Selected Then
                    selectedCount += 1
                End If
            Next
            Return selectedCount
        End Function

        ' Mark as selected all boats that have at least one provisional handicap
        '  - note: all other Boats set to selected = false
        Public Sub SelectBoatsWithProvisionalHandicaps()
            Dim ds As HRRDB = DirectCast(Me.DataSet, HRRDB)
            For Each boatRow As tblBoatsRow In Me.Rows()
                boatRow.Selected = False
            Next
            For Each tblHcapRow As tblHcapsRow In ds.tblHcaps.Rows
                If tblHcapRow.IsProvisional = True Then
                    tblHcapRow.tblBoatsRow.Selected = True
                End If
            Next
        End Sub

        Public Sub SelectBoatsByClass(ByVal ClassList As List(Of tblClassesRow))
            ' Sets Selected Flag on Boats Table Rows to flag whether the boat is a member of any of the classes in the specified list of classes
            If (ClassList Is Nothing) OrElse (ClassList.Count <= 0) Then
                For Each BoatRow As tblBoatsRow In Me.Rows
                    BoatRow.Selected = False
                Next
            Else
                For Each boatRow As tblBoatsRow In Me.Rows
                    boatRow.Selected = False
                    For Each ClassRow As tblClassesRow In ClassList
                        If ClassRow.IsBoatInClass(boatRow) Then
                            boatRow.Selected = True
                        End If
                    Next
                Next
            End If
        End Sub

        Public Enum Enum_SortBoatsBy
            [None]
            SailNo
            BowNo
            Name
            Owner
            Helm
            Club
            Type
            Email
        End Enum

        Public Sub ImportBoats(ByVal BoatList As IEnumerable(Of BoatDetails), ByVal updateExistingBoats As BL.RENDALORBase.ImportBoats, ByVal dateHandicapValid As Date, ByVal rowRace As tblRacesRow)
            ' Import boat details
            '  - if updateExistingBoats = ImportEverythingAndUpdateExistingBoats
            '       update the details of a matching boat or add a new entry
            '  - if updateExistingBoats = ImportHandicapsOnly
            '       add the handicap to a matching boat in the class of the race's series
            ' Note: this implementation assumes that each row in the boat list refers to at most ONE handicap in at most ONE class

            ' Keep track of the boat rows affected by the import
            Dim affectedBoats As New List(Of tblBoatsRow)
            For Each thisBoatDetails As BoatDetails In BoatList
                ' Get the target class
                Dim ToClass As tblClassesRow = Nothing
                If Not String.IsNullOrEmpty(thisBoatDetails.RacingClass) Then
                    For Each tblClassRow As tblClassesRow In DirectCast(Me.DataSet, HRRDB).tblClasses.Rows
                        If String.Compare(tblClassRow.Name, thisBoatDetails.RacingClass, True) = 0 Then
                            ToClass = tblClassRow
                            Exit For
                        End If
                    Next
                End If
                ' Get any matching boat
                ' Add or update the boat details
                Dim rowBoat As tblBoatsRow = Me.GetBestMatchingBoat(thisBoatDetails)
                Select Case updateExistingBoats

                    Case BL.RENDALORBase.ImportBoats.ImportEverythingAndUpdateExistingBoats

                        ' No existing match, or the match has already been updated - add the boat with the details from the import
                        If ((rowBoat Is Nothing) OrElse affectedBoats.Contains(rowBoat)) Then
                            Dim newRowBoat As tblBoatsRow = Me.AddNewBoat(ToClass, thisBoatDetails)
                            If Not affectedBoats.Contains(newRowBoat) Then
                                affectedBoats.Add(newRowBoat)
                            End If
                        Else
                            ' Existing match - update it
                            If rowRace Is Nothing Then
                                Me.UpdateBoat(ToClass, dateHandicapValid, 0, thisBoatDetails, rowBoat)
                            Else
                                Me.UpdateBoat(ToClass, dateHandicapValid, rowRace.RaceKey, thisBoatDetails, rowBoat)
                            End If
                            If Not affectedBoats.Contains(rowBoat) Then
                                affectedBoats.Add(rowBoat)
                            End If

                        End If

                    Case BL.RENDALORBase.ImportBoats.ImportHandicapsOnly
                        ' We are asked to import only handicaps - if there is a source boat, proceed with the import of the handicap
                        If (rowRace IsNot Nothing) AndAlso (rowBoat IsNot Nothing) Then
                            Me.UpdateHandicap(thisBoatDetails, rowBoat, rowRace.tblSeriesRow.tblClassesRow, dateHandicapValid, rowRace.RaceKey)
                        End If

                End Select
            Next

        End Sub

        Private Function AddNewBoat(ByVal ToClass As tblClassesRow, ByVal thisBoatDetails As BoatDetails) As tblBoatsRow
            ' Adds a new boat with the given details, and if given a handicap and class, adds it to that class
            ' Add the boat with the given details
            Dim rowBoat As tblBoatsRow = Me.NewtblBoatsRow()
            rowBoat.SailText = thisBoatDetails.SailText
            rowBoat.SailNumber = BL.RENDALORBase.ExtractIntegerNumber(thisBoatDetails.SailText)
            rowBoat.BowNumber = thisBoatDetails.BowNumber
            rowBoat.Name = thisBoatDetails.Name
            rowBoat.Helm = thisBoatDetails.Helm
            rowBoat.Owner = thisBoatDetails.Owner
            rowBoat.Crew = thisBoatDetails.Crew
            rowBoat.Club = thisBoatDetails.Club
            rowBoat.Type = thisBoatDetails.Type
            rowBoat.Email = thisBoatDetails.Email
            rowBoat.Config = thisBoatDetails.Config
            rowBoat.SelectionFlags = thisBoatDetails.SelectionFlags
            rowBoat.Phone = thisBoatDetails.Phone
            rowBoat.Notes = thisBoatDetails.Notes
            Me.Rows.Add(rowBoat)

            ' Add the boat to the class if it was specified and add a handicap
            If ToClass IsNot Nothing Then
                Dim newHcap As tblHcapsRow = rowBoat.AddToClass(ToClass)
                ' assign the handicap
                newHcap.Handicap = BL.RENDALORBase.ParseHcapString(thisBoatDetails.Handicap, newHcap.tblClassesRow.HcapType_Typed)
            End If

            ' and return.....
            Return rowBoat

        End Function

        Private Sub UpdateBoat(ByVal ToClass As tblClassesRow, ByVal dateHandicapValid As Date, ByVal raceKeyImport As Integer, ByVal thisBoatDetails As BoatDetails, ByVal rowBoat As tblBoatsRow)
            ' Update an existing boat with the given details
            ' nb - empty strings in properties should NOT copy anything to the boat record

            ' Update the boat with the given details (only non-empty strings recognised)
            If Not String.IsNullOrEmpty(thisBoatDetails.BowNumber) Then
                rowBoat.BowNumber = thisBoatDetails.BowNumber
            End If
            If Not String.IsNullOrEmpty(thisBoatDetails.Name) Then
                rowBoat.Name = thisBoatDetails.Name
            End If
            If Not String.IsNullOrEmpty(thisBoatDetails.Helm) Then
                rowBoat.Helm = thisBoatDetails.Helm
            End If
            If Not String.IsNullOrEmpty(thisBoatDetails.Owner) Then
                rowBoat.Owner = thisBoatDetails.Owner
            End If
            If Not String.IsNullOrEmpty(thisBoatDetails.Crew) Then
                rowBoat.Crew = thisBoatDetails.Crew
            End If
            If Not String.IsNullOrEmpty(thisBoatDetails.Club) Then
                rowBoat.Club = thisBoatDetails.Club
            End If
            If Not String.IsNullOrEmpty(thisBoatDetails.Type) Then
                rowBoat.Type = thisBoatDetails.Type
            End If
            If Not String.IsNullOrEmpty(thisBoatDetails.Email) Then
                rowBoat.Email = thisBoatDetails.Email
            End If
            If Not String.IsNullOrEmpty(thisBoatDetails.SelectionFlags) Then
                rowBoat.SelectionFlags = thisBoatDetails.SelectionFlags
            End If
            If Not String.IsNullOrEmpty(thisBoatDetails.Phone) Then
                rowBoat.Phone = thisBoatDetails.Phone
            End If
            If Not String.IsNullOrEmpty(thisBoatDetails.Notes) Then
                rowBoat.Notes = thisBoatDetails.Notes
            End If
            ' Add a handicap in the class if it was specified
            Me.UpdateHandicap(thisBoatDetails, rowBoat, ToClass, dateHandicapValid, raceKeyImport)

        End Sub

        Private Sub UpdateHandicap(ByVal thisBoatDetails As BoatDetails, ByVal rowBoat As tblBoatsRow, ByVal ToClass As tblClassesRow, ByVal dateHandicapValid As Date, ByVal raceKeyImport As Integer)
            ' Update the handicap on the matching boat
            If (ToClass IsNot Nothing) AndAlso Not String.IsNullOrEmpty(thisBoatDetails.Handicap) Then
                ' Calculate the handicap value
                Dim value As Double = BL.RENDALORBase.ParseHcapString(thisBoatDetails.Handicap, ToClass.HcapType_Typed)
                ' Find the handicap valid at the specified date
                Dim rowHcap As tblHcapsRow = rowBoat.GetHcapInClass(ToClass, dateHandicapValid, Nothing)
                If rowHcap Is Nothing Then
                    ' No handicap value - add a dedicated handicap entry for this boat in this class
                    Dim rowNewHandicap As tblHcapsRow = DirectCast(Me.DataSet, HRRDB).tblHcaps.NewtblHcapsRow
                    rowNewHandicap.BoatKey = rowBoat.BoatKey
                    rowNewHandicap.ClassKey = ToClass.ClassKey
                    rowNewHandicap.Handicap = value
                    rowNewHandicap.Notes = Trim(String.Format("{0} Imported on {1} at {2}", thisBoatDetails.HandicapNotes, Now.ToShortDateString, Now.ToShortTimeString))
                    rowNewHandicap.ValidDateTime = dateHandicapValid
                    rowNewHandicap.RaceKeyImport = raceKeyImport
                    DirectCast(Me.DataSet, HRRDB).tblHcaps.AddtblHcapsRow(rowNewHandicap)
                ElseIf (Math.Abs(value - rowHcap.Handicap) > 0.00005) Then
                    ' Handicap value has changed - add an intervening handicap entry
                    Dim rowHandicapAgain As tblHcapsRow = DirectCast(Me.DataSet, HRRDB).tblHcaps.NewtblHcapsRow
                    rowHandicapAgain.BoatKey = rowBoat.BoatKey
                    rowHandicapAgain.ClassKey = ToClass.ClassKey
                    rowHandicapAgain.Handicap = value
                    rowHandicapAgain.Notes = Trim(String.Format("{0} Imported on {1} at {2}", thisBoatDetails.HandicapNotes, Now.ToShortDateString, Now.ToShortTimeString))
                    rowHandicapAgain.ValidDateTime = dateHandicapValid
                    rowHandicapAgain.RaceKeyImport = raceKeyImport
                    DirectCast(Me.DataSet, HRRDB).tblHcaps.AddtblHcapsRow(rowHandicapAgain)
                End If

            End If

        End Sub

    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblDiscardsBySeriesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblDiscardsBySeriesRow)
        
        Private columnSeriesKey As Global.System.Data.DataColumn
        
        Private columnRacesSailed As Global.System.Data.DataColumn
        
        Private columnRacesToCount As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDiscardsBySeries"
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
        Public ReadOnly Property RacesSailedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRacesSailed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RacesToCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRacesToCount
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As tblDiscardsBySeriesRow
            Get
                Return CType(Me.Rows(index),tblDiscardsBySeriesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblDiscardsBySeriesRowChanging As tblDiscardsBySeriesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblDiscardsBySeriesRowChanged As tblDiscardsBySeriesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblDiscardsBySeriesRowDeleting As tblDiscardsBySeriesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblDiscardsBySeriesRowDeleted As tblDiscardsBySeriesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblDiscardsBySeriesRow(ByVal row As tblDiscardsBySeriesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblDiscardsBySeriesRow(ByVal parenttblSeriesRowByFK_tblSeries_tblDiscardsBySeries As tblSeriesRow, ByVal RacesSailed As Integer, ByVal RacesToCount As Integer) As tblDiscardsBySeriesRow
            Dim rowtblDiscardsBySeriesRow As tblDiscardsBySeriesRow = CType(Me.NewRow,tblDiscardsBySeriesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, RacesSailed, RacesToCount}
            If (Not (parenttblSeriesRowByFK_tblSeries_tblDiscardsBySeries) Is Nothing) Then
                columnValuesArray(0) = parenttblSeriesRowByFK_tblSeries_tblDiscardsBySeries(0)
            End If
            rowtblDiscardsBySeriesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblDiscardsBySeriesRow)
            Return rowtblDiscardsBySeriesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBySeriesKeyRacesSailed(ByVal SeriesKey As Integer, ByVal RacesSailed As Integer) As tblDiscardsBySeriesRow
            Return CType(Me.Rows.Find(New Object() {SeriesKey, RacesSailed}),tblDiscardsBySeriesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblDiscardsBySeriesDataTable = CType(MyBase.Clone,tblDiscardsBySeriesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblDiscardsBySeriesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSeriesKey = MyBase.Columns("SeriesKey")
            Me.columnRacesSailed = MyBase.Columns("RacesSailed")
            Me.columnRacesToCount = MyBase.Columns("RacesToCount")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSeriesKey = New Global.System.Data.DataColumn("SeriesKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeriesKey)
            Me.columnRacesSailed = New Global.System.Data.DataColumn("RacesSailed", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRacesSailed)
            Me.columnRacesToCount = New Global.System.Data.DataColumn("RacesToCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRacesToCount)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("tblDiscardsBySeriesKey1", New Global.System.Data.DataColumn() {Me.columnSeriesKey, Me.columnRacesSailed}, true))
            Me.columnSeriesKey.AllowDBNull = false
            Me.columnSeriesKey.ReadOnly = true
            Me.columnSeriesKey.DefaultValue = CType(0,Integer)
            Me.columnRacesSailed.AllowDBNull = false
            Me.columnRacesSailed.ReadOnly = true
            Me.columnRacesSailed.DefaultValue = CType(0,Integer)
            Me.columnRacesToCount.AllowDBNull = false
            Me.columnRacesToCount.DefaultValue = CType(0,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblDiscardsBySeriesRow() As tblDiscardsBySeriesRow
            Return CType(Me.NewRow,tblDiscardsBySeriesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDiscardsBySeriesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDiscardsBySeriesRow)
        End Function
        
    End Class
    
End Class
