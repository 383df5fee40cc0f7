Option Strict Off
Option Explicit On

Namespace CRS7
Partial Public Class RENDALORResults
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblSeriesResultsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 10' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 11' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 12' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_13() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 13' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_14() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 14' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_15() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 15' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_16() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 16' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_17() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 17' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_18() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 18' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_19() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 19' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_20() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 20' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_21() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 21' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_22() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 22' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_23() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 23' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_24() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 24' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_25() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 25' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_26() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 26' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_27() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 27' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_28() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 28' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_29() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 29' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_30() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 30' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_31() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 31' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_32() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 32' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_33() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 33' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_34() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 34' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_35() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 35' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_36() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_36Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 36' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_37() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_37Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 37' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_38() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_38Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 38' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_39() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_39Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 39' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_40() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_40Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 40' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_40Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_41() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_41Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 41' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_42() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_42Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 42' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_43() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_43Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 43' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_44() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_44Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 44' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Race_45() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.Race_45Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Race 45' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.Race_45Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeriesResults.EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email' in table 'tblSeriesResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeriesResults.EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tblSeriesRowParent() As tblSeriesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tblSeriesResults_tblSeries")),tblSeriesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tblSeriesResults_tblSeries"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPlaceNull() As Boolean
            Return Me.IsNull(Me.tabletblSeriesResults.PlaceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPlaceNull()
            Me(Me.tabletblSeriesResults.PlaceColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
End Namespace
