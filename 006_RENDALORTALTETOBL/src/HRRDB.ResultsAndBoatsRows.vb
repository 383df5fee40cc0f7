Imports System.Text
' Imports RENDALOR.Tools (unused; no such namespace)

Partial Public Class HRRDB
    Inherits DataSet
    
    Partial Public Class tblResultsRow
        Inherits DataRow
        
        ''''<summary>This is a convenience instance provided to simplify the handling of RDG entries. Note: The place CAN be in the range 1-64 if it has been scaled.</summary>
        Public ReadOnly Property RDGPlace As Integer
            Get
                ' StatusSupplement packs two fields for RDG. The place sits in bits 8 and up, and
                ' the type sits in the low 7 bits. Bit 7 (value 128) belongs to neither. Example:
                ' a supplement of 1283 gives place 1283 >> 8 = 5 and type 1283 Mod 128 = 3.
                If Status_Typed = RENDALORBase.ResultStatus.RDG Then
                    Return Me.StatusSupplement >> 8 'Shift right 8 bits. 
                Else
                    ' Nothing in an Integer property returns 0. A non-RDG result therefore reads
                    ' as place 0, so check Status_Typed before trusting this value.
                    Return Nothing
                End If
            End Get
        End Property
        ''''<summary>This is a convenience instance provided to simplify the handling of RDG entries </summary>
        Public ReadOnly Property RDGType As RDG.RDGTypeList
            Get
                If Status_Typed = RENDALORBase.ResultStatus.RDG Then
                    Return CType(Me.StatusSupplement Mod 128, RDG.RDGTypeList)
                Else
                    ' Nothing converts to the enum member with value 0, so a non-RDG row reads as
                    ' that member.
                    Return Nothing
                End If
            End Get
        End Property
        ''''<summary>Extracts the enumerated status from the Status64 field</summary>
        Public ReadOnly Property Status_Typed() As RENDALORBase.ResultStatus
            Get
                ' All status accessors on this row decode Status64 through RENDALORBase. The split
                ' between status code and supplement lives there.
                Return RENDALORBase.ExtractStatus_Typed(Status64)
            End Get
        End Property
        
        Public ReadOnly Property StatusString() As String
            Get
                ' GetName returns Nothing when the status value is not a defined member of
                ' ResultStatus.
                Return [Enum].GetName(GetType(RENDALORBase.ResultStatus), Me.Status_Typed)
            End Get
        End Property
        
        ''''<summary>Extracts the supplementary information from the Status64 field. For RDG this is the place scored for the boat and the series type. For PTA it is a time penalty, For PTP it is a percentage penalty</summary>
        Public ReadOnly Property StatusSupplement() As Integer
            Get
                Return RENDALORBase.ExtractStatusSupplement(Status64)
            End Get
        End Property
        
        
        Public Property StingType_Typed() As Enum_StingType
            Get
                ' The cast does not validate. A stored integer outside the enum comes back as an
                ' unnamed Enum_StingType value.
                Return CType(Me.StingType, Enum_StingType)
            End Get
            Set(ByVal value As Enum_StingType)
                Me.StingType = value
            End Set
        End Property
        
        
        Public Property TCFLimitType_Typed() As Enum_TCFLimitType
            Get
                ' The cast does not validate. A stored value outside Floor, None and Roof is
                ' passed through as is.
                Return CType(Me.TCFLimitType, Enum_TCFLimitType)
            End Get
            Set(ByVal value As Enum_TCFLimitType)
                Me.TCFLimitType = value
            End Set
        End Property
        ''''<summary>TimePenaltyAbsolute returns the value stored in the Status64 field, in minutes and seconds IF the status code (in Status64) is PTA.</summary>
        Public ReadOnly Property TimePenaltyAbsolute() As Integer
            Get
                ' When the status is not PTA, this returns 0, which cannot be told apart from a
                ' zero penalty. Check Status_Typed first.
                If Status_Typed = RENDALORBase.ResultStatus.PTA Then
                    Return StatusSupplement
                Else
                    Return Nothing 'Means nothing
                End If
            End Get
        End Property
        ''''<summary>TimePenaltyPercent returns the value stored in the Status64 field, in % points IF the status code (in Status64) is PTP.</summary>
        Public ReadOnly Property TimePenaltyPercent() As Integer
            Get
                ' When the status is not PTP, this returns 0, the same as a zero percent penalty.
                If Status_Typed = RENDALORBase.ResultStatus.PTP Then
                    Return StatusSupplement
                Else
                    Return Nothing 'Means nothing
                End If
            End Get
        End Property
        ''''<summary>ZFPPercent returns the value stored in the Status64 field </summary>
        Public ReadOnly Property ZFPPercent() As Integer
            Get
                ' When the status is not ZFP, this returns 0, the same as a zero percentage.
                If Status_Typed = RENDALORBase.ResultStatus.ZFP Then
                    Return StatusSupplement
                Else
                    Return Nothing 'Means nothing
                End If
            End Get
        End Property
        
        ''' <summary>A class to compare two results to see which one arrived at the line first. Results that did not
        ''' finish go at the end of the list, after the finishers. If x arrived before y, -1 is returned, 1 if y arrived
        ''' before x and 0 if they cannot be separated. If both results are in level classes, the class name and then
        ''' the elapsed time decide. Otherwise a result in a level class comes first, then the shorter elapsed time.
        ''' </summary>
        ''' <remarks></remarks>
        Public Class SortResultsInFinishLineOrder
            Implements IComparer(Of tblResultsRow)
            
            ''' <summary>
            ''' Non-finishers compare equal to each other. Their relative order is therefore left to
            ''' the sort routine, and List.Sort does not keep input order. Null rows sort after
            ''' everything else.
            ''' </summary>
            Public Function Compare(ByVal x As tblResultsRow, ByVal y As tblResultsRow) As Integer Implements System.Collections.Generic.IComparer(Of tblResultsRow).Compare
                Dim Result As Integer
                If x Is Nothing AndAlso y Is Nothing Then
                    Result = 0
                ElseIf x Is Nothing Then 'x Is Nothing
                    Result = 1 'y comes first as it is a value and x a null ref
                ElseIf y Is Nothing Then
                    Result = -1
                ElseIf (Not x.IsFinisher AndAlso Not y.IsFinisher) Then
                    'neither finished
                    Result = 0
                ElseIf x.IsFinisher AndAlso Not y.IsFinisher Then
                    'x finished, y did not
                    Result = -1
                ElseIf (Not x.IsFinisher) AndAlso y.IsFinisher Then
                    'y finished, x did not
                    Result = 1
                ElseIf x.tblHcapsRow.tblClassesRow.IsLevel AndAlso y.tblHcapsRow.tblClassesRow.IsLevel Then
                    'Handicaps are level, so we just need to order on the handicap band, x first if its a lower handicap.
                    If x.tblHcapsRow.tblClassesRow.Name < y.tblHcapsRow.tblClassesRow.Name Then
                        Result = -1 'x comes first in the sort, it is a lower handicap
                    ElseIf x.tblHcapsRow.tblClassesRow.Name > y.tblHcapsRow.tblClassesRow.Name Then
                        Result = 1
                    ElseIf x.ElapsedTime > y.ElapsedTime Then
                        Result = 1
                    ElseIf x.ElapsedTime < y.ElapsedTime Then
                        Result = -1
                    Else
                        Result = 0
                    End If
                ElseIf x.tblHcapsRow.tblClassesRow.IsLevel Then 'Only x is level
                    ' Any level-class finisher sorts ahead of every non-level finisher, whatever
                    ' the elapsed times.
                    Result = -1 'x comes first in the sort - its an advantage to be level boat
                ElseIf y.tblHcapsRow.tblClassesRow.IsLevel Then 'Only y is level
                    Result = 1 'y comes first in the sort - its an advantage to be level boat
                ElseIf x.ElapsedTime < y.ElapsedTime Then
                    'handicaps both aheads, look at elapsed times, which is faster.
                    Result = -1 'as the elapsed time is smaller, indicating lower finish in actual time
                ElseIf x.ElapsedTime > y.ElapsedTime Then
                    Result = 1
                Else
                    Result = 0
                End If
                Return Result
                
            End Function
            
        End Class
        
        ''' <summary>
        ''' These numbers are what the StingType column holds, so renumbering them changes the
        ''' meaning of stored rows.
        ''' </summary>
        Public Enum Enum_StingType
            
            Down = -1
            
            None = 0
            
            Up = 1
        End Enum
        
        ''' <summary>
        ''' These numbers are what the TCFLimitType column holds, so they must stay fixed.
        ''' </summary>
        Public Enum Enum_TCFLimitType
            
            Floor = -1
            
            None = 0
            
            Roof = 1
        End Enum
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblBoatsRow
        Inherits DataRow
        
        Private tabletblBoats As tblBoatsDataTable
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblBoats = CType(Me.Table,tblBoatsDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BoatKey() As Integer
            Get
                ' The columns without the Try wrapper are expected never to hold DBNull. Reading
                ' DBNull through them throws InvalidCastException.
                Return CType(Me(Me.tabletblBoats.BoatKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblBoats.BoatKeyColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SailText() As String
            Get
                Return CType(Me(Me.tabletblBoats.SailTextColumn),String)
            End Get
            Set
                Me(Me.tabletblBoats.SailTextColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tabletblBoats.NameColumn),String)
            End Get
            Set
                Me(Me.tabletblBoats.NameColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Owner() As String
            Get
                Return CType(Me(Me.tabletblBoats.OwnerColumn),String)
            End Get
            Set
                Me(Me.tabletblBoats.OwnerColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Helm() As String
            Get
                Return CType(Me(Me.tabletblBoats.HelmColumn),String)
            End Get
            Set
                Me(Me.tabletblBoats.HelmColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Crew() As String
            Get
                Return CType(Me(Me.tabletblBoats.CrewColumn),String)
            End Get
            Set
                Me(Me.tabletblBoats.CrewColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Club() As String
            Get
                Return CType(Me(Me.tabletblBoats.ClubColumn),String)
            End Get
            Set
                Me(Me.tabletblBoats.ClubColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Type() As String
            Get
                Return CType(Me(Me.tabletblBoats.TypeColumn),String)
            End Get
            Set
                Me(Me.tabletblBoats.TypeColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SailNumber() As Integer
            Get
                Return CType(Me(Me.tabletblBoats.SailNumberColumn),Integer)
            End Get
            Set
                Me(Me.tabletblBoats.SailNumberColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SelectionFlags() As String
            Get
                Return CType(Me(Me.tabletblBoats.SelectionFlagsColumn),String)
            End Get
            Set
                Me(Me.tabletblBoats.SelectionFlagsColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Notes() As String
            Get
                Return CType(Me(Me.tabletblBoats.NotesColumn),String)
            End Get
            Set
                Me(Me.tabletblBoats.NotesColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YR2TypeNumber() As Integer
            Get
                Return CType(Me(Me.tabletblBoats.YR2TypeNumberColumn),Integer)
            End Get
            Set
                Me(Me.tabletblBoats.YR2TypeNumberColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YR2Details() As String
            Get
                Return CType(Me(Me.tabletblBoats.YR2DetailsColumn),String)
            End Get
            Set
                Me(Me.tabletblBoats.YR2DetailsColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YR2PN() As Integer
            Get
                Return CType(Me(Me.tabletblBoats.YR2PNColumn),Integer)
            End Get
            Set
                Me(Me.tabletblBoats.YR2PNColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Email() As String
            Get
                Return CType(Me(Me.tabletblBoats.EmailColumn),String)
            End Get
            Set
                Me(Me.tabletblBoats.EmailColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Config() As String
            Get
                Return CType(Me(Me.tabletblBoats.ConfigColumn),String)
            End Get
            Set
                Me(Me.tabletblBoats.ConfigColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tabletblBoats.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tabletblBoats.SelectedColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISAF_BoatID() As String
            Get
                ' ISAF_BoatID, ISAF_TeamID and BoatID may hold DBNull. Call the matching Is...Null
                ' function before reading, or this throws StrongTypingException.
                Try 
                    Return CType(Me(Me.tabletblBoats.ISAF_BoatIDColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ISAF_BoatID' in table 'tblBoats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblBoats.ISAF_BoatIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISAF_TeamID() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblBoats.ISAF_TeamIDColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ISAF_TeamID' in table 'tblBoats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblBoats.ISAF_TeamIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BowNumber() As String
            Get
                Return CType(Me(Me.tabletblBoats.BowNumberColumn),String)
            End Get
            Set
                Me(Me.tabletblBoats.BowNumberColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BowNumberSort() As String
            Get
                Return CType(Me(Me.tabletblBoats.BowNumberSortColumn),String)
            End Get
            Set
                Me(Me.tabletblBoats.BowNumberSortColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Phone() As String
            Get
                Return CType(Me(Me.tabletblBoats.PhoneColumn),String)
            End Get
            Set
                Me(Me.tabletblBoats.PhoneColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BoatID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblBoats.BoatIDColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BoatID' in table 'tblBoats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblBoats.BoatIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsISAF_BoatIDNull() As Boolean
            Return Me.IsNull(Me.tabletblBoats.ISAF_BoatIDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetISAF_BoatIDNull()
            Me(Me.tabletblBoats.ISAF_BoatIDColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsISAF_TeamIDNull() As Boolean
            Return Me.IsNull(Me.tabletblBoats.ISAF_TeamIDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetISAF_TeamIDNull()
            Me(Me.tabletblBoats.ISAF_TeamIDColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBoatIDNull() As Boolean
            Return Me.IsNull(Me.tabletblBoats.BoatIDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBoatIDNull()
            Me(Me.tabletblBoats.BoatIDColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblTeamMembersRows() As tblTeamMembersRow()
            ' A missing relation gives an empty array rather than Nothing, so callers can loop
            ' without a null check.
            If (Me.Table.ChildRelations("tblBoats_tblTeamMembers") Is Nothing) Then
                Return New tblTeamMembersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("tblBoats_tblTeamMembers")),tblTeamMembersRow())
            End If
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblHcapsRows() As tblHcapsRow()
            ' This returns an empty array when the relation is absent.
            ' GetClassesThisBoatIsMemberOf loops over this result directly.
            If (Me.Table.ChildRelations("reltblBoatstblHcaps") Is Nothing) Then
                Return New tblHcapsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("reltblBoatstblHcaps")),tblHcapsRow())
            End If
        End Function

#Region "Handicap management"
        ''' <summary>
        ''' The message names the class, series and race of the first affected result. The result
        ''' must have race, series and class rows.
        ''' </summary>
        Private Shared Function GetException(ByVal rowResult As tblResultsRow) As RendalorException
            Dim MessageBuilder As New StringBuilder
            MessageBuilder.AppendLine("This will alter at least one existing result, ")
            MessageBuilder.Append($"For instance class {rowResult.tblRacesRow.tblSeriesRow.tblClassesRow.Name}, ")
            MessageBuilder.AppendLine($"series '{rowResult.tblRacesRow.tblSeriesRow.Name}, {rowResult.tblRacesRow.Name}.")
            Return New RendalorException(MessageBuilder.ToString)
        End Function

        Public Function ResetToStandardHandicaps(ByVal thisStandardBoatType As BoatType,
                                                         ByVal ThrowExceptionIfResultChanged As Boolean,
                                                         ByVal onlySelectedClasses As Boolean) As Integer
            ' A null standard makes no changes, and the function returns 0.
            If thisStandardBoatType Is Nothing Then Exit Function
            ' The classes come from this boat's own handicap rows. Each class therefore has at
            ' least one handicap for the boat, and index 0 below relies on that.
            For Each r In Me.GetClassesThisBoatIsMemberOf
                If (Not onlySelectedClasses) OrElse r.Selected Then
                    Dim NeedsStandardHcap = False
                    ' NHC and NHC_Reg are treated as interchangeable here. A standard given for
                    ' either type triggers a reset in a class of the other type.
                    For Each bh In thisStandardBoatType.Handicaps
                        If bh.HcapType = r.HcapType_Typed Then
                            NeedsStandardHcap = True
                            Exit For
                        End If
                        If bh.HcapType = RENDALORBase.HcapTypes.NHC AndAlso r.HcapType_Typed = RENDALORBase.HcapTypes.NHC_Reg Then
                            NeedsStandardHcap = True
                            Exit For
                        End If
                        If bh.HcapType = RENDALORBase.HcapTypes.NHC_Reg AndAlso r.HcapType_Typed = RENDALORBase.HcapTypes.NHC Then
                            NeedsStandardHcap = True
                            Exit For
                        End If
                    Next
                    If NeedsStandardHcap Then
                        Dim AllHcapsForThisBoatInThisClass = Me.GetHcapsForBoatInClass(r, False)
                        'We now have a list of hcaps which we have to be sure agree with the standard
                        ' A .Count of more than one is an error that should not occur, but we clear it all up here,
                        ' retaining the first value that is found
                        If AllHcapsForThisBoatInThisClass.Count > 1 Then
                            'We only want to delete hcaps, but only if there are no results affected
                            For HcapIndex = 1 To AllHcapsForThisBoatInThisClass.Count - 1
                                ' When the flag is set, the throw stops the loop at the first
                                ' extra handicap with results. Extras deleted before that point
                                ' stay deleted, and nothing here undoes them. When the flag is
                                ' clear, handicaps with results are deleted as well.
                                If ThrowExceptionIfResultChanged AndAlso
                                    AllHcapsForThisBoatInThisClass(HcapIndex).GettblResultsRows.Length > 0 Then
                                    Throw GetException(AllHcapsForThisBoatInThisClass(HcapIndex).GettblResultsRows(0))
                                Else
                                    'The delete should work if we are not throwing exceptions,
                                    ' or if there are no results to be wiped
                                    AllHcapsForThisBoatInThisClass(HcapIndex).Delete()
                                End If
                            Next
                        End If
                        'So what happens to the remaining hcap?
                        If ThrowExceptionIfResultChanged AndAlso
                            AllHcapsForThisBoatInThisClass(0).GettblResultsRows.Length > 0 Then
                            Throw GetException(AllHcapsForThisBoatInThisClass(0).GettblResultsRows(0))
                        Else
                            'OK, we have it easy
                            AllHcapsForThisBoatInThisClass(0).Handicap = thisStandardBoatType(r.HcapType_Typed)
                            ResetToStandardHandicaps += 1
                        End If
                    End If
                End If
            Next

        End Function

        Public Function AddStandardHcaps(ByVal thisStandardBoatType As BoatType,
                                         ByVal dateValid As Date,
                                         ByVal CountOnly As Boolean,
                                         ByVal onlySelectedClasses As Boolean) As Integer
            Dim count As Integer = 0
            ' A null standard returns a count of 0.
            If thisStandardBoatType IsNot Nothing Then
                For Each r In Me.GetClassesThisBoatIsMemberOf
                    If (Not onlySelectedClasses) OrElse r.Selected Then
                        ' This requires a handicap valid at dateValid in every class the boat is a
                        ' member of. A missing one raises a NullReferenceException on .Handicap.
                        Dim hcap = Me.GetHcapInClass(r, dateValid, Nothing).Handicap
                        Dim IsStandardHcap = thisStandardBoatType.IsAgreedHcap(hcap, r.HcapType_Typed)
                        Select Case IsStandardHcap
                            ' Only a disagreement adds a new dated handicap. Every other agreement
                            ' result is skipped and not counted.
                            Case BoatType.StandardHcapAgreement.DisagreesWithStandard
                                'OK, it's the case where we want to do something.
                            Case Else
                                'We don't deal with any other situation yet.
                                Continue For
                        End Select
                        'Things are in place so we can now add the new handicap
                        If Not CountOnly Then
                            ' The existing handicap is kept, and a new one dated dateValid is
                            ' added. Earlier races keep their old value.
                            NewHcapInClass(r, thisStandardBoatType(r.HcapType_Typed), dateValid, "New standard")
                        End If
                        count += 1
                    End If
                Next
            End If
            Return count
        End Function

        ' --------------------------------------
        '''<summary>Add a boat to a class, entering a handicap manually. If handicap is out of the range 0.4-3.0
        ''' it will be clamped into that range. No attempt will be made to validate an in-range handicap.</summary>
        ''' <param name="thisHandicap">The initial value of the handicap. If it lies outside the
        ''' range 0.4-3.0 it will be set to the nearest endpoint.</param>
        ''' <exception cref="RendalorException">Thrown if the boat is already an entrant of the requested class. (A boat can only
        ''' enter a class once)</exception>
        ''' <remarks>Use this form if you have a specific handicap to enter.</remarks>
        Public Function AddToClass(ByVal rowClass As tblClassesRow, ByVal thisHandicap As Double) As tblHcapsRow
            Dim rowHcap = Me.AddToClass(rowClass)
            ' The inner call returns Nothing only for a null class. This overload then returns
            ' Nothing too.
            If rowHcap Is Nothing Then Exit Function
            ' The clamp runs after the row is already in tblHcaps, so column change events fire
            ' twice. Example: 0.35 is stored as 0.4, 3.2 as 3.0, and 1.05 unchanged.
            If thisHandicap < RENDALORBase.MinTCF Then
                thisHandicap = RENDALORBase.MinTCF
            ElseIf thisHandicap > RENDALORBase.MaxTCF Then
                thisHandicap = RENDALORBase.MaxTCF
            End If
            rowHcap.Handicap = thisHandicap
            Return rowHcap
        End Function

        ' --------------------------------------
        '''<summary>Add a boat to a class. The best-guess handicap for the boat in this class is generated
        ''' automatically by getting the latest handicap of this boat in other classes with the same handicap type.</summary>
        ''' <exception cref="RendalorException">Thrown if the boat is already an entrant of the requested class. (A boat can only
        ''' enter a class once)</exception>
        ''' <remarks>Use this form if you do not have a specific handicap to enter.</remarks>
        Public Function AddToClass(ByVal rowClass As tblClassesRow) As tblHcapsRow

            Dim retVal As tblHcapsRow = Nothing
            ' For a null class this returns Nothing without adding a row.
            If rowClass Is Nothing Then Exit Function
            'If it is already a member don't try to insert an entry for it in the same class
            If Me.GetHcapsForBoatInClass(rowClass, False).Count > 0 Then
                Throw New RendalorException(String.Format("This boat is already a member of class {0}", rowClass.Name))
            End If
            ' The handicap row must be created and added through the same dataset that owns this
            ' boat row, or the relation to the boat is not found.
            Dim TheDataset = CType(Me.Table.DataSet, HRRDB)
            Dim rowNewHcap As tblHcapsRow = TheDataset.tblHcaps.NewtblHcapsRow
            rowNewHcap.BoatKey = Me.BoatKey
            rowNewHcap.ClassKey = rowClass.ClassKey
            ' Date.MinValue makes this handicap valid for every race date in the class.
            rowNewHcap.ValidDateTime = Date.MinValue
            ' The best guess is taken at the current time. Only handicaps already valid now are
            ' considered.
            rowNewHcap.Handicap = BestGuessHandicap(rowClass, Now)
            ' All columns are set before Rows.Add, so the table's constraints see a complete row.
            TheDataset.tblHcaps.Rows.Add(rowNewHcap)
            retVal = rowNewHcap
            Return retVal
        End Function

        ' --------------------------------------
        ''' <summary>Calculates the value of the best-guess handicap to be assigned to any boat when it is entered
        ''' to <paramref name="rowClass"/> and we are not sure what the boat's handicap should be. Used where it is
        ''' not practical to measure the boat or, for Portsmouth numbers, we are waiting for the number to be 
        ''' published. It looks for the most recent handicap of this boat in any other class with the same
        ''' HcapTypeKey as that of <paramref name="rowClass"/>. It takes no account of subclasses.</summary>
        ''' <param name="rowClass">The class that the boat is wishing to enter.</param>
        ''' <param name="AtDate">The date that we want the best-guess handicap for. Only valid for time-variant 
        ''' handicaps, where the handicap changes with time.</param>
        ''' <returns>The handicap. If no previous handicaps were found, 1 will be returned. If time-variant, no
        ''' handicaps will be returned before their ValidDate.</returns>
        ''' <remarks></remarks>
        Private Function BestGuessHandicap(ByVal rowClass As tblClassesRow,
                                              ByVal AtDate As Date) As Double
            'If nothing else is found, we will set the value of handicap to be 1
            Dim retVal = 1.000
            Dim TheDataset = CType(Me.Table.DataSet, HRRDB)
            'Look for the latest handicap for the same type
            'First we get what is the acceptable handicap date.
            ' if there are no handicaps to be found, keep returning a handicap of 1. The user should set this to whatever
            ' is accurate for the boat being entered.
            Dim MostRecentHandicapDate = Date.MinValue
            For Each rowOtherClass As tblClassesRow In TheDataset.tblClasses.Rows
                ' The target class is skipped, and only classes with the same HcapTypeKey count.
                ' Subclasses play no part.
                If rowOtherClass IsNot rowClass AndAlso rowOtherClass.HcapTypeKey = rowClass.HcapTypeKey Then
                    Dim rowPotentialHcap = Me.GetHcapInClass(rowOtherClass, AtDate, Nothing)
                    If rowPotentialHcap IsNot Nothing Then
                        'Handicaps have resolution of seconds. To avoid a mis-match #4.01AM doesn't equal #4.00AM 
                        'Then we should look for the most recent one with the same timestamp
                        If rowPotentialHcap.ValidDate.AddSeconds(1) > MostRecentHandicapDate Then
                            MostRecentHandicapDate = rowPotentialHcap.ValidDate
                            retVal = rowPotentialHcap.Handicap
                        End If
                    End If
                End If
            Next
            Return retVal
        End Function
#End Region


        Private Sub CopyClassesFromAnotherBoat(OtherBoat As tblBoatsRow, CopyHcaps As Boolean)
            Dim TheDataset = CType(Me.Table.DataSet, HRRDB)
            ' This commits every pending change in the whole dataset, not just this boat's rows.
            ' It sets a baseline, so the RejectChanges below undoes only what this method does.
            ' Because nothing is in the Added state afterwards, Delete in the loop only marks rows
            ' as Deleted. They stay in Rows, so the For Each keeps enumerating the same
            ' collection.
            TheDataset.AcceptChanges()
            Try
                For Each rowHcap As tblHcapsRow In TheDataset.tblHcaps.Rows
                    If rowHcap.BoatKey = Me.BoatKey Then
                        'Delete the existing handicaps
                        If rowHcap.GettblResultsRows.Length <= 0 Then
                            rowHcap.Delete()
                        Else
                            ' The first handicap with results stops the whole copy. The Catch then
                            ' rolls back the deletions already made.
                            Throw New RendalorException(String.Format("Cannot delete an existing handicap for boat {0} because it has results", rowHcap.tblBoatsRow.SailText))
                        End If
                    End If
                Next
                If CopyHcaps Then
                    ' The rows are gathered into a list first because adding to tblHcaps.Rows
                    ' while enumerating it would break the For Each.
                    Dim ListOfHcapsOnOtherBoat As New List(Of tblHcapsRow)
                    For Each rowHcap As tblHcapsRow In TheDataset.tblHcaps.Rows
                        ' Deleted rows stay in Rows until AcceptChanges, and reading BoatKey from
                        ' them throws. The state check must come first. If OtherBoat is this boat,
                        ' its rows were just deleted, so nothing is copied.
                        If rowHcap.RowState <> DataRowState.Deleted AndAlso rowHcap.BoatKey = OtherBoat.BoatKey Then
                            ListOfHcapsOnOtherBoat.Add(rowHcap)
                        End If
                    Next
                    For Each rowHcap In ListOfHcapsOnOtherBoat
                        Dim newHcap = TheDataset.tblHcaps.NewtblHcapsRow
                        newHcap.BoatKey = Me.BoatKey
                        newHcap.ClassKey = rowHcap.ClassKey
                        newHcap.Handicap = rowHcap.Handicap
                        ' The valid dates are copied unchanged, so this boat keeps the other
                        ' boat's handicap history for each class.
                        newHcap.ValidDateTime = rowHcap.ValidDateTime
                        TheDataset.tblHcaps.Rows.Add(newHcap)
                    Next
                Else
                    Dim ListOfClassesOnOtherBoat As New List(Of tblClassesRow)
                    ' Classes are de-duplicated because the other boat may hold several dated
                    ' handicaps in one class. This boat gets exactly one entry per class.
                    For Each rowHcap In OtherBoat.GettblHcapsRows
                        If Not ListOfClassesOnOtherBoat.Contains(rowHcap.tblClassesRow) Then
                            ListOfClassesOnOtherBoat.Add(rowHcap.tblClassesRow)
                        End If
                    Next
                    For Each rowClass In ListOfClassesOnOtherBoat
                        Dim newHcap = TheDataset.tblHcaps.NewtblHcapsRow
                        newHcap.BoatKey = Me.BoatKey
                        newHcap.ClassKey = rowClass.ClassKey
                        ' Only the class membership is copied here. The other boat's handicap
                        ' values and dates are not.
                        newHcap.ValidDateTime = DateTime.MinValue
                        TheDataset.tblHcaps.Rows.Add(newHcap)
                    Next
                End If
                TheDataset.AcceptChanges()
            Catch ex As Exception
                ' This restores any handicaps deleted before a throw and removes rows added here.
                ' Changes committed by the first AcceptChanges are kept.
                TheDataset.RejectChanges()
                Throw
            End Try
        End Sub

        ''' <summary>Returns a List(Of tblClassesRow) containing a list of all the 
        ''' classes that this boat is entered for. There is a danger, as classes do not
        ''' necessarily go back in time for this operation to really mean that the boat
        ''' is entered for any historic race in this class. However, it is true that the
        ''' boat, as of today, is entered in any race in the returned classes.
        ''' </summary>
        ''' <returns>A list(Of tblClassesRow) which may be empty if the boat is not entered
        ''' in any class</returns>
        Public Function GetClassesThisBoatIsMemberOf() As List(Of tblClassesRow)
            Dim retVal As New List(Of HRRDB.tblClassesRow)
            ' A deleted or detached boat yields an empty list, and its child rows are not read.
            If RowState <> DataRowState.Deleted AndAlso
                RowState <> DataRowState.Detached Then
                For Each RowHcap In GettblHcapsRows()
                    ' Contains compares row references, so each class appears once even when the
                    ' boat has several dated handicaps in it.
                    If Not retVal.Contains(RowHcap.tblClassesRow) Then
                        retVal.Add(RowHcap.tblClassesRow)
                    End If
                Next
            End If
            Return retVal
        End Function

        ''' <summary>
        ''' Returns the applicable handicap for this boat at the TCF time for this 
        ''' race. The TCF time is the begin time for the first race in the series and the
        ''' current time for every other race (as it might change).
        ''' </summary>
        ''' <param name="ThisRace"></param>
        ''' <returns>A tblHcapsRow or null if there is no handicap at the required time. 
        ''' Only classes <strong>that this boat is currently eligible to enter or is entered
        ''' for </strong> have handicaps calculated for them. A boat cannot earn a handicap
        ''' in a class that is not returned by <see cref="GetClassesThisBoatIsMemberOf"/>.</returns>
        Public Function GetHcapForRace(ByVal ThisRace As tblRacesRow) As tblHcapsRow
            Dim rowClass As tblClassesRow = ThisRace.tblSeriesRow.tblClassesRow
            Dim TheTime As Date
            ' A varying handicap is taken at this race's own start. Otherwise the earliest start
            ' of any race in the series is used, so every race in the series gets the same
            ' handicap.
            If ThisRace.tblSeriesRow.HcapCanVary Then
                TheTime = ThisRace.StartTimeDate
            Else
                TheTime = Date.MaxValue
                For Each RowRace In ThisRace.tblSeriesRow.GettblRacesRows
                    If RowRace.StartTimeDate < TheTime Then
                        TheTime = RowRace.StartTimeDate
                    End If
                Next
            End If
            ' This can return Nothing when the boat has no handicap valid at TheTime.
            Return Me.GetHcapInClass(rowClass, TheTime, ThisRace.tblSeriesRow)
        End Function
        
    End Class
    
End Class
