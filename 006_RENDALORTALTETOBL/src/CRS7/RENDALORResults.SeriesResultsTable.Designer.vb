Option Strict Off
Option Explicit On

Namespace CRS7
Partial Public Class RENDALORResults
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblSeriesResultsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnDSKey As Global.System.Data.DataColumn
        
        Private columnSeriesKey As Global.System.Data.DataColumn
        
        Private columnPlace As Global.System.Data.DataColumn
        
        Private columnSail_Number As Global.System.Data.DataColumn
        
        Private columnSail_No As Global.System.Data.DataColumn
        
        Private columnHull_No As Global.System.Data.DataColumn
        
        Private columnFlags As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnOwner As Global.System.Data.DataColumn
        
        Private columnHelm As Global.System.Data.DataColumn
        
        Private columnCrew As Global.System.Data.DataColumn
        
        Private columnClub As Global.System.Data.DataColumn
        
        Private columnHcap As Global.System.Data.DataColumn
        
        Private columnGr_Pts As Global.System.Data.DataColumn
        
        Private columnNt_Pts As Global.System.Data.DataColumn
        
        Private columnLineNumber As Global.System.Data.DataColumn
        
        Private columnRace_1 As Global.System.Data.DataColumn
        
        Private columnRace_2 As Global.System.Data.DataColumn
        
        Private columnRace_3 As Global.System.Data.DataColumn
        
        Private columnRace_4 As Global.System.Data.DataColumn
        
        Private columnRace_5 As Global.System.Data.DataColumn
        
        Private columnRace_6 As Global.System.Data.DataColumn
        
        Private columnRace_7 As Global.System.Data.DataColumn
        
        Private columnRace_8 As Global.System.Data.DataColumn
        
        Private columnRace_9 As Global.System.Data.DataColumn
        
        Private columnRace_10 As Global.System.Data.DataColumn
        
        Private columnRace_11 As Global.System.Data.DataColumn
        
        Private columnRace_12 As Global.System.Data.DataColumn
        
        Private columnRace_13 As Global.System.Data.DataColumn
        
        Private columnRace_14 As Global.System.Data.DataColumn
        
        Private columnRace_15 As Global.System.Data.DataColumn
        
        Private columnRace_16 As Global.System.Data.DataColumn
        
        Private columnRace_17 As Global.System.Data.DataColumn
        
        Private columnRace_18 As Global.System.Data.DataColumn
        
        Private columnRace_19 As Global.System.Data.DataColumn
        
        Private columnRace_20 As Global.System.Data.DataColumn
        
        Private columnRace_21 As Global.System.Data.DataColumn
        
        Private columnRace_22 As Global.System.Data.DataColumn
        
        Private columnRace_23 As Global.System.Data.DataColumn
        
        Private columnRace_24 As Global.System.Data.DataColumn
        
        Private columnRace_25 As Global.System.Data.DataColumn
        
        Private columnRace_26 As Global.System.Data.DataColumn
        
        Private columnRace_27 As Global.System.Data.DataColumn
        
        Private columnRace_28 As Global.System.Data.DataColumn
        
        Private columnRace_29 As Global.System.Data.DataColumn
        
        Private columnRace_30 As Global.System.Data.DataColumn
        
        Private columnRace_31 As Global.System.Data.DataColumn
        
        Private columnRace_32 As Global.System.Data.DataColumn
        
        Private columnRace_33 As Global.System.Data.DataColumn
        
        Private columnRace_34 As Global.System.Data.DataColumn
        
        Private columnRace_35 As Global.System.Data.DataColumn
        
        Private columnRace_36 As Global.System.Data.DataColumn
        
        Private columnRace_37 As Global.System.Data.DataColumn
        
        Private columnRace_38 As Global.System.Data.DataColumn
        
        Private columnRace_39 As Global.System.Data.DataColumn
        
        Private columnRace_40 As Global.System.Data.DataColumn
        
        Private columnRace_41 As Global.System.Data.DataColumn
        
        Private columnRace_42 As Global.System.Data.DataColumn
        
        Private columnRace_43 As Global.System.Data.DataColumn
        
        Private columnRace_44 As Global.System.Data.DataColumn
        
        Private columnRace_45 As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Race_31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRace_31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Race_32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRace_32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Race_33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRace_33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Race_34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRace_34
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Race_35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRace_35
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Race_36Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRace_36
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Race_37Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRace_37
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Race_38Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRace_38
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Race_39Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRace_39
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Race_40Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRace_40
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Race_41Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRace_41
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Race_42Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRace_42
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Race_43Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRace_43
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Race_44Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRace_44
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Race_45Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRace_45
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSeriesResultsRow
            Get
                Return CType(Me.Rows(index),tblSeriesResultsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSeriesResultsRowChanging As tblSeriesResultsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSeriesResultsRowChanged As tblSeriesResultsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSeriesResultsRowDeleting As tblSeriesResultsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSeriesResultsRowDeleted As tblSeriesResultsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblSeriesResultsRow(ByVal row As tblSeriesResultsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblSeriesResultsRow( _
                    ByVal DSKey As Integer,  _
                    ByVal SeriesKey As Integer,  _
                    ByVal Place As String,  _
                    ByVal Sail_Number As String,  _
                    ByVal Sail_No As String,  _
                    ByVal Hull_No As String,  _
                    ByVal Flags As String,  _
                    ByVal Name As String,  _
                    ByVal Type As String,  _
                    ByVal Owner As String,  _
                    ByVal Helm As String,  _
                    ByVal Crew As String,  _
                    ByVal Club As String,  _
                    ByVal Hcap As String,  _
                    ByVal Gr_Pts As String,  _
                    ByVal Nt_Pts As String,  _
                    ByVal LineNumber As Integer,  _
                    ByVal Race_1 As String,  _
                    ByVal Race_2 As String,  _
                    ByVal Race_3 As String,  _
                    ByVal Race_4 As String,  _
                    ByVal Race_5 As String,  _
                    ByVal Race_6 As String,  _
                    ByVal Race_7 As String,  _
                    ByVal Race_8 As String,  _
                    ByVal Race_9 As String,  _
                    ByVal Race_10 As String,  _
                    ByVal Race_11 As String,  _
                    ByVal Race_12 As String,  _
                    ByVal Race_13 As String,  _
                    ByVal Race_14 As String,  _
                    ByVal Race_15 As String,  _
                    ByVal Race_16 As String,  _
                    ByVal Race_17 As String,  _
                    ByVal Race_18 As String,  _
                    ByVal Race_19 As String,  _
                    ByVal Race_20 As String,  _
                    ByVal Race_21 As String,  _
                    ByVal Race_22 As String,  _
                    ByVal Race_23 As String,  _
                    ByVal Race_24 As String,  _
                    ByVal Race_25 As String,  _
                    ByVal Race_26 As String,  _
                    ByVal Race_27 As String,  _
                    ByVal Race_28 As String,  _
                    ByVal Race_29 As String,  _
                    ByVal Race_30 As String,  _
                    ByVal Race_31 As String,  _
                    ByVal Race_32 As String,  _
                    ByVal Race_33 As String,  _
                    ByVal Race_34 As String,  _
                    ByVal Race_35 As String,  _
                    ByVal Race_36 As String,  _
                    ByVal Race_37 As String,  _
                    ByVal Race_38 As String,  _
                    ByVal Race_39 As String,  _
                    ByVal Race_40 As String,  _
                    ByVal Race_41 As String,  _
                    ByVal Race_42 As String,  _
                    ByVal Race_43 As String,  _
                    ByVal Race_44 As String,  _
                    ByVal Race_45 As String,  _
                    ByVal Email As String) As tblSeriesResultsRow
            Dim rowtblSeriesResultsRow As tblSeriesResultsRow = CType(Me.NewRow,tblSeriesResultsRow)
            Dim columnValuesArray() As Object = New Object() {DSKey, SeriesKey, Place, Sail_Number, Sail_No, Hull_No, Flags, Name, Type, Owner, Helm, Crew, Club, Hcap, Gr_Pts, Nt_Pts, LineNumber, Race_1, Race_2, Race_3, Race_4, Race_5, Race_6, Race_7, Race_8, Race_9, Race_10, Race_11, Race_12, Race_13, Race_14, Race_15, Race_16, Race_17, Race_18, Race_19, Race_20, Race_21, Race_22, Race_23, Race_24, Race_25, Race_26, Race_27, Race_28, Race_29, Race_30, Race_31, Race_32, Race_33, Race_34, Race_35, Race_36, Race_37, Race_38, Race_39, Race_40, Race_41, Race_42, Race_43, Race_44, Race_45, Email}
            rowtblSeriesResultsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSeriesResultsRow)
            Return rowtblSeriesResultsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblSeriesResultsDataTable = CType(MyBase.Clone,tblSeriesResultsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSeriesResultsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnDSKey = MyBase.Columns("DSKey")
            Me.columnSeriesKey = MyBase.Columns("SeriesKey")
            Me.columnPlace = MyBase.Columns("Place")
            Me.columnSail_Number = MyBase.Columns("Sail Number")
            Me.columnSail_No = MyBase.Columns("Sail No")
            Me.columnHull_No = MyBase.Columns("Hull No")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnName = MyBase.Columns("Name")
            Me.columnType = MyBase.Columns("Type")
            Me.columnOwner = MyBase.Columns("Owner")
            Me.columnHelm = MyBase.Columns("Helm")
            Me.columnCrew = MyBase.Columns("Crew")
            Me.columnClub = MyBase.Columns("Club")
            Me.columnHcap = MyBase.Columns("Hcap")
            Me.columnGr_Pts = MyBase.Columns("Gr Pts")
            Me.columnNt_Pts = MyBase.Columns("Nt Pts")
            Me.columnLineNumber = MyBase.Columns("LineNumber")
            Me.columnRace_1 = MyBase.Columns("Race 1")
            Me.columnRace_2 = MyBase.Columns("Race 2")
            Me.columnRace_3 = MyBase.Columns("Race 3")
            Me.columnRace_4 = MyBase.Columns("Race 4")
            Me.columnRace_5 = MyBase.Columns("Race 5")
            Me.columnRace_6 = MyBase.Columns("Race 6")
            Me.columnRace_7 = MyBase.Columns("Race 7")
            Me.columnRace_8 = MyBase.Columns("Race 8")
            Me.columnRace_9 = MyBase.Columns("Race 9")
            Me.columnRace_10 = MyBase.Columns("Race 10")
            Me.columnRace_11 = MyBase.Columns("Race 11")
            Me.columnRace_12 = MyBase.Columns("Race 12")
            Me.columnRace_13 = MyBase.Columns("Race 13")
            Me.columnRace_14 = MyBase.Columns("Race 14")
            Me.columnRace_15 = MyBase.Columns("Race 15")
            Me.columnRace_16 = MyBase.Columns("Race 16")
            Me.columnRace_17 = MyBase.Columns("Race 17")
            Me.columnRace_18 = MyBase.Columns("Race 18")
            Me.columnRace_19 = MyBase.Columns("Race 19")
            Me.columnRace_20 = MyBase.Columns("Race 20")
            Me.columnRace_21 = MyBase.Columns("Race 21")
            Me.columnRace_22 = MyBase.Columns("Race 22")
            Me.columnRace_23 = MyBase.Columns("Race 23")
            Me.columnRace_24 = MyBase.Columns("Race 24")
            Me.columnRace_25 = MyBase.Columns("Race 25")
            Me.columnRace_26 = MyBase.Columns("Race 26")
            Me.columnRace_27 = MyBase.Columns("Race 27")
            Me.columnRace_28 = MyBase.Columns("Race 28")
            Me.columnRace_29 = MyBase.Columns("Race 29")
            Me.columnRace_30 = MyBase.Columns("Race 30")
            Me.columnRace_31 = MyBase.Columns("Race 31")
            Me.columnRace_32 = MyBase.Columns("Race 32")
            Me.columnRace_33 = MyBase.Columns("Race 33")
            Me.columnRace_34 = MyBase.Columns("Race 34")
            Me.columnRace_35 = MyBase.Columns("Race 35")
            Me.columnRace_36 = MyBase.Columns("Race 36")
            Me.columnRace_37 = MyBase.Columns("Race 37")
            Me.columnRace_38 = MyBase.Columns("Race 38")
            Me.columnRace_39 = MyBase.Columns("Race 39")
            Me.columnRace_40 = MyBase.Columns("Race 40")
            Me.columnRace_41 = MyBase.Columns("Race 41")
            Me.columnRace_42 = MyBase.Columns("Race 42")
            Me.columnRace_43 = MyBase.Columns("Race 43")
            Me.columnRace_44 = MyBase.Columns("Race 44")
            Me.columnRace_45 = MyBase.Columns("Race 45")
            Me.columnEmail = MyBase.Columns("Email")
        End Sub
        
    End Class
    
End Class
End Namespace
