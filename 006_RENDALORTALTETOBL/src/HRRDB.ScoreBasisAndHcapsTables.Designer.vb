Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblScoreBasisDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblScoreBasisRow)
        
        Public Sub ResetScoreBasis(ByVal thisSeries As tblSeriesRow, ByVal ScoreBaseType As StandardScoreBases)
            If (Not (thisSeries) Is Nothing) Then
                CheckScoreBasisForASeries(thisSeries)
                For Each thisBasis In thisSeries.GettblScoreBasisRows
                    Select Case CType(thisBasis.StatusKey, RENDALORBase.ResultStatus)
                        Case RENDALORBase.ResultStatus.DNS
                            Select Case ScoreBaseType
                                Case StandardScoreBases.RRS
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORChampionship
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORLongSeries
                                    thisBasis.ScoreBase = 4
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RRSA9
                                    thisBasis.ScoreBase = 2
                                    thisBasis.MilliPointsToAdd = 1000
                            End Select
                        Case RENDALORBase.ResultStatus.OCS
                            Select Case ScoreBaseType
                                Case StandardScoreBases.RRS
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORChampionship
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORLongSeries
                                    thisBasis.ScoreBase = 4
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RRSA9
                                    thisBasis.ScoreBase = 2
                                    thisBasis.MilliPointsToAdd = 1000
                            End Select
                        Case RENDALORBase.ResultStatus.BFD
                            Select Case ScoreBaseType
                                Case StandardScoreBases.RRS
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORChampionship
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORLongSeries
                                    thisBasis.ScoreBase = 4
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RRSA9
                                    thisBasis.ScoreBase = 2
                                    thisBasis.MilliPointsToAdd = 1000
                            End Select
                        Case RENDALORBase.ResultStatus.DNF
                            Select Case ScoreBaseType
                                Case StandardScoreBases.RRS
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORChampionship
                                    thisBasis.ScoreBase = 1
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORLongSeries
                                    thisBasis.ScoreBase = 1
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RRSA9
                                    thisBasis.ScoreBase = 2
                                    thisBasis.MilliPointsToAdd = 1000
                            End Select
                        Case RENDALORBase.ResultStatus.RET
                            Select Case ScoreBaseType
                                Case StandardScoreBases.RRS
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORChampionship
                                    thisBasis.ScoreBase = 1
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORLongSeries
                                    thisBasis.ScoreBase = 1
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RRSA9
                                    thisBasis.ScoreBase = 2
                                    thisBasis.MilliPointsToAdd = 1000
                            End Select
                        Case RENDALORBase.ResultStatus.DSQ
                            Select Case ScoreBaseType
                                Case StandardScoreBases.RRS
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORChampionship
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORLongSeries
                                    thisBasis.ScoreBase = 4
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RRSA9
                                    thisBasis.ScoreBase = 2
                                    thisBasis.MilliPointsToAdd = 1000
                            End Select
                        Case RENDALORBase.ResultStatus.UFD
                            Select Case ScoreBaseType
                                Case StandardScoreBases.RRS
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORChampionship
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORLongSeries
                                    thisBasis.ScoreBase = 4
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RRSA9
                                    thisBasis.ScoreBase = 2
                                    thisBasis.MilliPointsToAdd = 1000
                            End Select
                        Case RENDALORBase.ResultStatus.DNE
                            Select Case ScoreBaseType
                                Case StandardScoreBases.RRS
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORChampionship
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORLongSeries
                                    thisBasis.ScoreBase = 4
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RRSA9
                                    thisBasis.ScoreBase = 2
                                    thisBasis.MilliPointsToAdd = 1000
                            End Select
                        Case RENDALORBase.ResultStatus.FNE
                            Select Case ScoreBaseType
                                Case StandardScoreBases.RRS
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORChampionship
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORLongSeries
                                    thisBasis.ScoreBase = 4
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RRSA9
                                    thisBasis.ScoreBase = 2
                                    thisBasis.MilliPointsToAdd = 1000
                            End Select
                        Case RENDALORBase.ResultStatus.DGM
                            Select Case ScoreBaseType
                                Case StandardScoreBases.RRS
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORChampionship
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORLongSeries
                                    thisBasis.ScoreBase = 4
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RRSA9
                                    thisBasis.ScoreBase = 2
                                    thisBasis.MilliPointsToAdd = 1000
                            End Select
                        Case RENDALORBase.ResultStatus.RDA
                            Select Case ScoreBaseType
                                Case StandardScoreBases.RRS
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORChampionship
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORLongSeries
                                    thisBasis.ScoreBase = 4
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RRSA9
                                    thisBasis.ScoreBase = 2
                                    thisBasis.MilliPointsToAdd = 1000
                            End Select
                        Case RENDALORBase.ResultStatus.RDG
                            Select Case ScoreBaseType
                                Case StandardScoreBases.RRS
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORChampionship
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORLongSeries
                                    thisBasis.ScoreBase = 4
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RRSA9
                                    thisBasis.ScoreBase = 2
                                    thisBasis.MilliPointsToAdd = 1000
                            End Select
                        Case RENDALORBase.ResultStatus.DNC
                            Select Case ScoreBaseType
                                Case StandardScoreBases.RRS
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORChampionship
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RENDALORLongSeries
                                    thisBasis.ScoreBase = 4
                                    thisBasis.MilliPointsToAdd = 1000
                                Case StandardScoreBases.RRSA9
                                    thisBasis.ScoreBase = 3
                                    thisBasis.MilliPointsToAdd = 1000
                            End Select
                    End Select
                Next
            End If
        End Sub
        
        Public Enum StandardScoreBases
            
            RRS
            
            RENDALORChampionship
            
            RENDALORLongSeries
            
            RRSA9
        End Enum
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblHcapsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblHcapsRow)
        
        Private columnHcapKey As Global.System.Data.DataColumn
        
        Private columnBoatKey As Global.System.Data.DataColumn
        
        Private columnClassKey As Global.System.Data.DataColumn
        
        Private columnHandicap As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnQuality As Global.System.Data.DataColumn
        
        Private columnValidDateTime As Global.System.Data.DataColumn
        
        Private columnIsProvisional As Global.System.Data.DataColumn
        
        Private columnProgressiveSeriesKey As Global.System.Data.DataColumn
        
        Private columnIsRealignment As Global.System.Data.DataColumn
        
        Private columnRaceKeyImport As Global.System.Data.DataColumn
        
        Private columnHcapID As Global.System.Data.DataColumn
        
        Private columnHandicapHigh As Global.System.Data.DataColumn
        
        Private columnHandicapLow As Global.System.Data.DataColumn
        
        Private Shared columnValidDateTime_defaultValue As Date = Global.System.DateTime.Parse("1900-01-01T00:00:00")
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblHcaps"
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
        Public ReadOnly Property HcapKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHcapKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BoatKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBoatKey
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
        Public ReadOnly Property HandicapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHandicap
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
        Public ReadOnly Property QualityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuality
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValidDateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValidDateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsProvisionalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsProvisional
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ProgressiveSeriesKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProgressiveSeriesKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsRealignmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsRealignment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RaceKeyImportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRaceKeyImport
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
        Public ReadOnly Property HandicapHighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHandicapHigh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HandicapLowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHandicapLow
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblHcapsRow
            Get
                Return CType(Me.Rows(index),tblHcapsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblHcapsRowChanging As tblHcapsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblHcapsRowChanged As tblHcapsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblHcapsRowDeleting As tblHcapsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblHcapsRowDeleted As tblHcapsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblHcapsRow(ByVal row As tblHcapsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblHcapsRow(ByVal parenttblBoatsRowByreltblBoatstblHcaps As tblBoatsRow, ByVal parenttblClassesRowBytblClasses_tblHcaps As tblClassesRow, ByVal Handicap As Double, ByVal Notes As String, ByVal Quality As Integer, ByVal ValidDateTime As Date, ByVal IsProvisional As Boolean, ByVal ProgressiveSeriesKey As Integer, ByVal IsRealignment As Boolean, ByVal RaceKeyImport As Integer, ByVal HcapID As Integer, ByVal HandicapHigh As Double, ByVal HandicapLow As Double) As tblHcapsRow
            Dim rowtblHcapsRow As tblHcapsRow = CType(Me.NewRow,tblHcapsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Nothing, Handicap, Notes, Quality, ValidDateTime, IsProvisional, ProgressiveSeriesKey, IsRealignment, RaceKeyImport, HcapID, HandicapHigh, HandicapLow}
            If (Not (parenttblBoatsRowByreltblBoatstblHcaps) Is Nothing) Then
                columnValuesArray(1) = parenttblBoatsRowByreltblBoatstblHcaps(0)
            End If
            If (Not (parenttblClassesRowBytblClasses_tblHcaps) Is Nothing) Then
                columnValuesArray(2) = parenttblClassesRowBytblClasses_tblHcaps(0)
            End If
            rowtblHcapsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblHcapsRow)
            Return rowtblHcapsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByHcapKey(ByVal HcapKey As Integer) As tblHcapsRow
            Return CType(Me.Rows.Find(New Object() {HcapKey}),tblHcapsRow)
        End Function
        
    End Class
    
End Class
