Option Strict Off
Option Explicit On

Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblResultsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RaceKey() As Integer
            Get
                Return CType(Me(Me.tabletblResults.RaceKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblResults.RaceKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HcapKey() As Integer
            Get
                Return CType(Me(Me.tabletblResults.HcapKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblResults.HcapKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumberOfLaps() As Integer
            Get
                Return CType(Me(Me.tabletblResults.NumberOfLapsColumn),Integer)
            End Get
            Set
                Me(Me.tabletblResults.NumberOfLapsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Notes() As String
            Get
                Return CType(Me(Me.tabletblResults.NotesColumn),String)
            End Get
            Set
                Me(Me.tabletblResults.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FinishTime() As Date
            Get
                Return CType(Me(Me.tabletblResults.FinishTimeColumn),Date)
            End Get
            Set
                Me(Me.tabletblResults.FinishTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Discarded() As Boolean
            Get
                Return CType(Me(Me.tabletblResults.DiscardedColumn),Boolean)
            End Get
            Set
                Me(Me.tabletblResults.DiscardedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MilliPoints() As Integer
            Get
                Return CType(Me(Me.tabletblResults.MilliPointsColumn),Integer)
            End Get
            Set
                Me(Me.tabletblResults.MilliPointsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status64() As Long
            Get
                Return CType(Me(Me.tabletblResults.Status64Column),Long)
            End Get
            Set
                Me(Me.tabletblResults.Status64Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SecondsToWin() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblResults.SecondsToWinColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SecondsToWin' in table 'tblResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResults.SecondsToWinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuestHelm() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblResults.GuestHelmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuestHelm' in table 'tblResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResults.GuestHelmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuestCrew() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblResults.GuestCrewColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuestCrew' in table 'tblResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResults.GuestCrewColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CorrectedTCF() As Double
            Get
                Return CType(Me(Me.tabletblResults.CorrectedTCFColumn),Double)
            End Get
            Set
                Me(Me.tabletblResults.CorrectedTCFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StingType() As Integer
            Get
                Return CType(Me(Me.tabletblResults.StingTypeColumn),Integer)
            End Get
            Set
                Me(Me.tabletblResults.StingTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TCFLimitType() As Integer
            Get
                Return CType(Me(Me.tabletblResults.TCFLimitTypeColumn),Integer)
            End Get
            Set
                Me(Me.tabletblResults.TCFLimitTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtremePerformer() As Integer
            Get
                Return CType(Me(Me.tabletblResults.ExtremePerformerColumn),Integer)
            End Get
            Set
                Me(Me.tabletblResults.ExtremePerformerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Start() As Integer
            Get
                Return CType(Me(Me.tabletblResults.StartColumn),Integer)
            End Get
            Set
                Me(Me.tabletblResults.StartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HcapID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblResults.HcapIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HcapID' in table 'tblResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResults.HcapIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RaceID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblResults.RaceIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RaceID' in table 'tblResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResults.RaceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ResultID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblResults.ResultIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ResultID' in table 'tblResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResults.ResultIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tblRacesRow() As tblRacesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("reltblRacestblResults")),tblRacesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("reltblRacestblResults"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tblHcapsRow() As tblHcapsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("tblHcaps_tblResults")),tblHcapsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("tblHcaps_tblResults"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSecondsToWinNull() As Boolean
            Return Me.IsNull(Me.tabletblResults.SecondsToWinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSecondsToWinNull()
            Me(Me.tabletblResults.SecondsToWinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGuestHelmNull() As Boolean
            Return Me.IsNull(Me.tabletblResults.GuestHelmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGuestHelmNull()
            Me(Me.tabletblResults.GuestHelmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGuestCrewNull() As Boolean
            Return Me.IsNull(Me.tabletblResults.GuestCrewColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGuestCrewNull()
            Me(Me.tabletblResults.GuestCrewColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHcapIDNull() As Boolean
            Return Me.IsNull(Me.tabletblResults.HcapIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHcapIDNull()
            Me(Me.tabletblResults.HcapIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRaceIDNull() As Boolean
            Return Me.IsNull(Me.tabletblResults.RaceIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRaceIDNull()
            Me(Me.tabletblResults.RaceIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsResultIDNull() As Boolean
            Return Me.IsNull(Me.tabletblResults.ResultIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetResultIDNull()
            Me(Me.tabletblResults.ResultIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
