Option Strict Off
Option Explicit On

Partial Public Class Mk1DB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblSeriesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblRacesRows() As tblRacesRow()
            If (Me.Table.ChildRelations("tblSeriestblRaces") Is Nothing) Then
                Return New tblRacesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("tblSeriestblRaces")),tblRacesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblScoreBasisRows() As tblScoreBasisRow()
            If (Me.Table.ChildRelations("tblSeriestblScoreBasis") Is Nothing) Then
                Return New tblScoreBasisRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("tblSeriestblScoreBasis")),tblScoreBasisRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblDiscardsBySeriesRows() As tblDiscardsBySeriesRow()
            If (Me.Table.ChildRelations("tblSeriestblDiscardsBySeries") Is Nothing) Then
                Return New tblDiscardsBySeriesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("tblSeriestblDiscardsBySeries")),tblDiscardsBySeriesRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tblRacesRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblRaces As tblRacesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblRaces = CType(Me.Table,tblRacesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RaceKey() As Integer
            Get
                Return CType(Me(Me.tabletblRaces.RaceKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblRaces.RaceKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SeriesKey() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblRaces.SeriesKeyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SeriesKey' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblRaces.SeriesKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StartTimeDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblRaces.StartTimeDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartTimeDate' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblRaces.StartTimeDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RaceStatus() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblRaces.RaceStatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RaceStatus' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblRaces.RaceStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property InPlay() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblRaces.InPlayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InPlay' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblRaces.InPlayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ROName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblRaces.RONameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ROName' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblRaces.RONameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaxNumberOfLaps() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblRaces.MaxNumberOfLapsColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxNumberOfLaps' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblRaces.MaxNumberOfLapsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PursuitRaceYN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblRaces.PursuitRaceYNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PursuitRaceYN' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblRaces.PursuitRaceYNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RaceNotes() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblRaces.RaceNotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RaceNotes' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblRaces.RaceNotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RaceName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblRaces.RaceNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RaceName' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblRaces.RaceNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AboutToFinishTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblRaces.AboutToFinishTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AboutToFinishTime' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblRaces.AboutToFinishTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KeepRegardlessYN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblRaces.KeepRegardlessYNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KeepRegardlessYN' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblRaces.KeepRegardlessYNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PointsUpToDateYN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblRaces.PointsUpToDateYNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PointsUpToDateYN' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblRaces.PointsUpToDateYNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RaceSwitches() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblRaces.RaceSwitchesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RaceSwitches' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblRaces.RaceSwitchesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tblSeriesRow() As tblSeriesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("tblSeriestblRaces")),tblSeriesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("tblSeriestblRaces"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSeriesKeyNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.SeriesKeyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSeriesKeyNull()
            Me(Me.tabletblRaces.SeriesKeyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStartTimeDateNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.StartTimeDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStartTimeDateNull()
            Me(Me.tabletblRaces.StartTimeDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRaceStatusNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.RaceStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRaceStatusNull()
            Me(Me.tabletblRaces.RaceStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsInPlayNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.InPlayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetInPlayNull()
            Me(Me.tabletblRaces.InPlayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRONameNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.RONameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRONameNull()
            Me(Me.tabletblRaces.RONameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMaxNumberOfLapsNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.MaxNumberOfLapsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMaxNumberOfLapsNull()
            Me(Me.tabletblRaces.MaxNumberOfLapsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPursuitRaceYNNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.PursuitRaceYNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPursuitRaceYNNull()
            Me(Me.tabletblRaces.PursuitRaceYNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRaceNotesNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.RaceNotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRaceNotesNull()
            Me(Me.tabletblRaces.RaceNotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRaceNameNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.RaceNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRaceNameNull()
            Me(Me.tabletblRaces.RaceNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAboutToFinishTimeNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.AboutToFinishTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAboutToFinishTimeNull()
            Me(Me.tabletblRaces.AboutToFinishTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKeepRegardlessYNNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.KeepRegardlessYNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKeepRegardlessYNNull()
            Me(Me.tabletblRaces.KeepRegardlessYNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPointsUpToDateYNNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.PointsUpToDateYNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPointsUpToDateYNNull()
            Me(Me.tabletblRaces.PointsUpToDateYNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRaceSwitchesNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.RaceSwitchesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRaceSwitchesNull()
            Me(Me.tabletblRaces.RaceSwitchesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblResultsRows() As tblResultsRow()
            If (Me.Table.ChildRelations("tblRacestblResults") Is Nothing) Then
                Return New tblResultsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("tblRacestblResults")),tblResultsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblTandem_RaceLinksRows() As tblTandem_RaceLinksRow()
            If (Me.Table.ChildRelations("tblRacestblTandem_RaceLinks") Is Nothing) Then
                Return New tblTandem_RaceLinksRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("tblRacestblTandem_RaceLinks")),tblTandem_RaceLinksRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblResultsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblResults As tblResultsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblResults = CType(Me.Table,tblResultsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ResultsKey() As Integer
            Get
                Return CType(Me(Me.tabletblResults.ResultsKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblResults.ResultsKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RaceKey() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblResults.RaceKeyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RaceKey' in table 'tblResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResults.RaceKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BoatInClassKey() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblResults.BoatInClassKeyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BoatInClassKey' in table 'tblResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResults.BoatInClassKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FinishTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblResults.FinishTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FinishTime' in table 'tblResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResults.FinishTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ZFPpercent() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblResults.ZFPpercentColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZFPpercent' in table 'tblResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResults.ZFPpercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumberOfLaps() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblResults.NumberOfLapsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumberOfLaps' in table 'tblResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResults.NumberOfLapsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Place() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblResults.PlaceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Place' in table 'tblResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResults.PlaceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Points() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblResults.PointsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Points' in table 'tblResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResults.PointsColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
