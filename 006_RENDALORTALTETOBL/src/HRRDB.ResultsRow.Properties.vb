' Derives display, timing and scoring values for one race result row from its own columns and from
' the related race, series, class, handicap and boat rows. Elapsed time is finish minus race
' start, with any time penalty applied. Corrected time builds on elapsed time in one of three
' ways, picked by race and class settings. StatusSupplement means different things depending on
' the status: a percentage for SCP and XPA, milli-points for FNE, and packed flags plus points for
' RDG. Place, NumberEqual, IsTied and IsLastFinisher only hold values set from inside the
' assembly, so the place strings are meaningful only after that code has run.
Partial Public Class HRRDB

    Partial Public Class tblResultsRow

        ''' <summary>
        ''' Builds the status code from the enum member name plus a suffix for the statuses that
        ''' carry a value. For example, PTP with TimePenaltyPercent 20 gives "PTP_20%".
        ''' </summary>
        Private Function ResultStatusString() As String
            Dim ReturnValue As String = [Enum].GetName(GetType(RENDALORBase.ResultStatus), Status_Typed)
            Dim RDGType As RDG.RDGTypeList

            Select Case Status_Typed
                Case RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.SCP
                    ' SCP and XPA both show StatusSupplement as a percentage, so a supplement of
                    ' 10 gives "SCP_10%".
                    ReturnValue &= String.Format("_{0}%", StatusSupplement)
                Case RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.XPA
                    ReturnValue &= String.Format("_{0}%", StatusSupplement)
                Case RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.PTP
                    ReturnValue &= String.Format("_{0}%", TimePenaltyPercent)
                Case RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.PTA
                    ' An absolute penalty is shown in seconds, so 30 gives "PTA_30s".
                    ReturnValue &= String.Format("_{0}s", TimePenaltyAbsolute)
                Case RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.RDG
                    RDGType = Me.RDGType
                    ' Each RDG type maps to a fixed digit from 1 to 5. Any RDG type not listed
                    ' here gets no suffix.
                    Select Case RDGType
                        Case RDG.RDGTypeList.AvAll
                            ReturnValue &= "_1"
                        Case RDG.RDGTypeList.AvAllLessDNC
                            ReturnValue &= "_2"
                        Case RDG.RDGTypeList.AvPrevious
                            ReturnValue &= "_3"
                        Case RDG.RDGTypeList.PlaceAtTimeOfIncident
                            ReturnValue &= "_4"
                        Case RDG.RDGTypeList.GivenPoints
                            ReturnValue &= "_5"
                    End Select
            End Select

            Return ReturnValue
        End Function

        ''' <summary>
        ''' Returns 0 when there is no race row. It also returns 0 in the lap-scaled branch when
        ''' either lap count is zero.
        ''' </summary>
        Public ReadOnly Property CorrectedSeconds() As Integer
            Get
                Dim ReturnValue As Integer = 0
                If tblRacesRow IsNot Nothing Then
                    If tblRacesRow.IsLevelOrPursuit Then
                        ' Level and pursuit races use the raw elapsed time, because True tells
                        ' ElapsedSeconds to ignore time penalties.
                        ReturnValue = Me.ElapsedSeconds(True)
                    ElseIf tblRacesRow.tblSeriesRow.tblClassesRow.HcapType_Typed = RendalorBase.HcapTypes.DH Then
                        Dim Value As Double = 1200.0
                        ' The handicap is read back from its display string rather than used as
                        ' stored.
                        System.Double.TryParse(RENDALORBase.DisplayHcapString(tblHcapsRow.Handicap, tblRacesRow.tblSeriesRow.tblClassesRow.HcapType_Typed), Value)
                        ' Adds a per-mile allowance to the penalised elapsed time. For example,
                        ' elapsed 3600, displayed handicap 1150 and Miles 4 give 3600 + 50 × 4 =
                        ' 3800.
                        ReturnValue = Me.ElapsedSeconds(False) + (1200.0 - Value) * tblRacesRow.Miles
                    Else
                        Dim MaxLaps As Integer = tblRacesRow.MaxLapsSailed
                        If MaxLaps > 0 AndAlso NumberOfLaps > 0 Then
                            Dim Hcap As Double = tblHcapsRow.Handicap
                            ' When MultiHandicaps is 3, the race's HandicapVersion picks the
                            ' handicap: 2 uses the high value, 1 the low value, and anything else
                            ' the standard one.
                            If tblRacesRow.tblSeriesRow.tblClassesRow.MultiHandicaps = 3 Then
                                Select Case tblRacesRow.HandicapVersion
                                    Case 2
                                        Hcap = tblHcapsRow.HandicapHigh
                                    Case 1
                                        Hcap = tblHcapsRow.HandicapLow
                                    Case Else
                                        Hcap = tblHcapsRow.Handicap
                                End Select
                            End If
                            ' Scales the penalised elapsed time up to the maximum laps sailed and
                            ' then applies the handicap. For example, 3000 s over 2 laps with
                            ' MaxLaps 3 and handicap 0.95 gives 3000 × 3 × 0.95 / 2 = 4275.
                            ReturnValue = Me.ElapsedSeconds(False) * MaxLaps * Hcap / NumberOfLaps
                        End If
                    End If
                End If
                Return ReturnValue
            End Get
        End Property

        Public ReadOnly Property CorrectedTCFString() As String
            Get
                ' The sting note is appended before the roof/floor note. NHCNotes lists them in
                ' the opposite order.
                Dim Return_Value As String = RENDALORBase.DisplayHcapString(CorrectedTCF, tblHcapsRow.tblClassesRow.HcapType_Typed)

                Select Case StingType_Typed
                    Case Enum_StingType.Up
                        Return_Value &= " sting up"
                    Case Enum_StingType.Down
                        Return_Value &= " sting down"
                End Select

                Select Case TCFLimitType_Typed
                    Case Enum_TCFLimitType.Roof
                        Return_Value &= " roof"
                    Case Enum_TCFLimitType.Floor
                        Return_Value &= " floor"
                End Select

                Return Return_Value

            End Get
        End Property

        Public ReadOnly Property CorrectedTCFStringWithDelta() As String
            Get
                Dim Return_Value As String = CorrectedTCFString
                ' Only ECHO and NHC classes get a delta. Every other handicap type returns the
                ' plain corrected string.
                Select Case Me.tblHcapsRow.tblClassesRow.HcapType_Typed
                    Case RENDALORBase.HcapTypes.ECHO
                        Dim EchoDelta As String = "(0.000)"
                        Dim Difference As Double = CorrectedTCF - Me.tblHcapsRow.Handicap
                        ' The ECHO delta is shown only when the displayed strings differ.
                        ' Otherwise it stays "(0.000)", so changes smaller than display precision
                        ' are hidden.
                        If CorrectedTCFString <> RendalorBase.DisplayHcapString(Me.tblHcapsRow.Handicap, Me.tblHcapsRow.tblClassesRow.HcapType_Typed) Then
                            If Difference > 0 Then
                                ' Positive differences get an explicit plus sign. For example,
                                ' corrected 0.953 against 0.950 gives "(+0.003)".
                                EchoDelta = String.Format("(+{0:0.000})", Difference)
                            Else
                                EchoDelta = String.Format("({0:0.000})", Difference)
                            End If
                        End If
                        Return_Value = CorrectedTCFString & " " & EchoDelta
                    Case RENDALORBase.HcapTypes.NHC
                        Dim BaseHcap As HRRDB.tblHcapsRow
                        ' The base handicap comes from the boat's class handicap, looked up with
                        ' Date.MinValue and the race's series.
                        BaseHcap = Me.tblHcapsRow.tblBoatsRow.GetHcapInClass(Me.tblRacesRow.tblSeriesRow.tblClassesRow, Date.MinValue, Me.tblRacesRow.tblSeriesRow)
                        ' If the base is missing or near zero, no percentage is added, which also
                        ' avoids dividing by zero.
                        If BaseHcap IsNot Nothing AndAlso BaseHcap.Handicap > 0.001 Then
                            ' CType rounds to the nearest whole percent. For example, corrected
                            ' 1.02 against base 1.00 gives 2, shown as "(+2%)".
                            Dim PercentDelta As Integer = CType(100.0 * (Me.CorrectedTCF - BaseHcap.Handicap) / BaseHcap.Handicap, Integer)
                            If PercentDelta = 0 Then
                                Return_Value = String.Format("{0} (=)", CorrectedTCFString)
                            ElseIf PercentDelta > 0 Then
                                Return_Value = String.Format("{0} (+{1}%)", CorrectedTCFString, PercentDelta)
                            Else
                                Return_Value = String.Format("{0} ({1}%)", CorrectedTCFString, PercentDelta)
                            End If
                        End If
                End Select

                Return Return_Value
            End Get
        End Property

        ''' <summary>
        ''' Uses the same percentage as the NHC branch of CorrectedTCFStringWithDelta, but without
        ''' the handicap text. It returns an empty string when there is no usable base.
        ''' </summary>
        Public ReadOnly Property DeltaFromBase As String
            Get
                Dim ReturnValue As String = String.Empty
                Dim BaseHcap As HRRDB.tblHcapsRow
                BaseHcap = Me.tblHcapsRow.tblBoatsRow.GetHcapInClass(Me.tblRacesRow.tblSeriesRow.tblClassesRow, Date.MinValue, Me.tblRacesRow.tblSeriesRow)
                If BaseHcap IsNot Nothing AndAlso BaseHcap.Handicap > 0.001 Then
                    Dim PercentDelta As Integer = CType(100.0 * (Me.CorrectedTCF - BaseHcap.Handicap) / BaseHcap.Handicap, Integer)
                    If PercentDelta = 0 Then
                        ReturnValue = "="
                    ElseIf PercentDelta > 0 Then
                        ReturnValue = String.Format("+{0}%", PercentDelta)
                    Else
                        ' Negative values come out as a bare number with no percent sign, for
                        ' example "-3".
                        ReturnValue = PercentDelta.ToString
                    End If
                End If
                Return ReturnValue
            End Get
        End Property

        Public ReadOnly Property Crew As String
            Get
                Dim ReturnValue As String
                ' The raw column is checked for DBNull first, before GuestCrew is read through the
                ' typed property.
                If IsDBNull(Me("GuestCrew")) OrElse String.IsNullOrEmpty(Me.GuestCrew) Then
                    Return tblHcapsRow.tblBoatsRow.Crew
                Else
                    ReturnValue = Me.GuestCrew
                    ' Keeps only the text before the first "|". If the "|" is at position 0 or
                    ' absent, the whole value is kept.
                    Dim EndOfFirstName As Integer = ReturnValue.IndexOf("|", StringComparison.CurrentCulture)
                    If EndOfFirstName > 0 Then
                        ReturnValue = ReturnValue.Substring(0, EndOfFirstName)
                    End If
                    Return ReturnValue
                End If
            End Get
        End Property

        Public ReadOnly Property ECHOindex() As Double
            Get
                ' Solves corrected = blend × index + (1 − blend) × handicap for the index. For
                ' example, blend 0.5, corrected 0.96 and handicap 0.94 give (0.96 − 0.47) / 0.5 =
                ' 0.98. A blend of 0 makes this Double division return infinity or NaN.
                Return (Me.CorrectedTCF - (1 - tblRacesRow.tblSeriesRow.EchoBlend) * Me.tblHcapsRow.Handicap) / tblRacesRow.tblSeriesRow.EchoBlend
            End Get
        End Property

        Public ReadOnly Property ElapsedSeconds(Optional ByVal IgnoreTimePenalties As Boolean = False) As Integer
            Get
                Dim Return_Value As Integer = 0
                If tblRacesRow IsNot Nothing Then
                    ' Elapsed time is finish time minus the race start, so it depends on both
                    ' holding full date-times.
                    Dim RaceTime As TimeSpan = Me.FinishTime - tblRacesRow.StartTimeDate
                    ' Penalties are skipped when the caller asks, or when the status is neither
                    ' PTA nor PTP.
                    If IgnoreTimePenalties OrElse HasTimePanalty = False Then
                        Return_Value = RaceTime.TotalSeconds
                    Else
                        If Me.Status_Typed = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.PTA Then
                            ' PTA adds a fixed number of seconds to the rounded elapsed time.
                            Return_Value = CInt(RaceTime.TotalSeconds) + TimePenaltyAbsolute
                        ElseIf Me.Status_Typed = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.PTP Then
                            ' PTP scales the time up by the percentage. For example, 1000 s with
                            ' 10% gives 1100.
                            Return_Value = RaceTime.TotalSeconds * (1 + TimePenaltyPercent / 100)
                        End If
                    End If
                End If

                Return Return_Value
            End Get
        End Property

        Public ReadOnly Property ElapsedSecondsForMaxLaps(ByVal IgnoreTimePenalties As Boolean) As Double
            Get
                ' Falls back to unscaled elapsed time when either lap count is missing or below 1.
                If IsDBNull(NumberOfLaps) OrElse NumberOfLaps < 1 OrElse IsDBNull(tblRacesRow.MaxLapsSailed) OrElse tblRacesRow.MaxLapsSailed < 1 Then
                    Return ElapsedSeconds(IgnoreTimePenalties)
                Else
                    ' For example, 2000 s over 2 laps with a maximum of 3 laps gives 3000 s.
                    ' Unlike CorrectedSeconds, this keeps the fraction as a Double.
                    Return CType(ElapsedSeconds(IgnoreTimePenalties) * tblRacesRow.MaxLapsSailed, Double) / NumberOfLaps
                End If
            End Get
        End Property

        Public ReadOnly Property FinishTimeString As String
            Get
                ' Uses a 24-hour clock and drops the date part.
                Return FinishTime.ToString("HH:mm:ss")
            End Get
        End Property

        Public ReadOnly Property FNEMilliPoints As Integer
            Get
                Return StatusSupplement 'Get milli-points killeed for 'F'inish 'N'o 'E'nd
            End Get
        End Property

        Public ReadOnly Property IsFinisher As Boolean
            Get
                ' Status codes below 100 count as finishers. PlaceAndStatusString uses the same
                ' threshold.
                Return Me.Status_Typed < 100
            End Get
        End Property

        Public ReadOnly Property Helm As String
            Get
                Dim ReturnValue As String
                ' Uses the same guest-over-boat fallback and "|" trimming as Crew.
                If IsDBNull(Me("GuestHelm")) OrElse String.IsNullOrEmpty(Me.GuestHelm) Then
                    Return tblHcapsRow.tblBoatsRow.Helm
                Else
                    ReturnValue = Me.GuestHelm
                    Dim EndOfFirstName As Integer = ReturnValue.IndexOf("|", StringComparison.CurrentCulture)
                    If EndOfFirstName > 0 Then
                        ReturnValue = ReturnValue.Substring(0, EndOfFirstName)
                    End If
                    Return ReturnValue
                End If
            End Get
        End Property

        Public ReadOnly Property HasPriorResultInSeries As Boolean
            Get
                Dim ReturnValue As Boolean = False
                With Me.tblRacesRow
                    ' Looks only at races that started before this one. It searches them for a
                    ' non-DNC result from the same boat, matched by BoatKey so any handicap row of
                    ' that boat counts.
                    For Each Race As HRRDB.tblRacesRow In .tblSeriesRow.GetRacesByStartTimeDate(True)
                        Dim BoatInRace As Boolean = False
                        If Race.StartTimeDate < .StartTimeDate Then
                            For Each ResultRow As HRRDB.tblResultsRow In Race.GettblResultsRows
                                If ResultRow.Status_Typed <> RENDALORBase.ResultStatus.DNC AndAlso ResultRow.tblHcapsRow.BoatKey = Me.tblHcapsRow.BoatKey Then
                                    ReturnValue = True
                                    BoatInRace = True
                                    ' The first match ends both loops.
                                    Exit For
                                End If
                            Next
                        End If
                        If BoatInRace Then
                            Exit For
                        End If
                    Next
                End With
                Return ReturnValue
            End Get
        End Property

        ''' <summary>
        ''' The setter is Friend, so only code in this assembly marks the last finisher.
        ''' </summary>
        Public Property IsLastFinisher As Boolean
            Get
                Return m_IsLastFinisher
            End Get
            Friend Set(value As Boolean)
                m_IsLastFinisher = value
            End Set
        End Property

        ''' <summary>
        ''' Set from inside the assembly. PlaceAndStatusString itself relies on NumberEqual rather
        ''' than this flag.
        ''' </summary>
        Public Property IsTied As Boolean
            Get
                Return m_IsTied
            End Get
            Friend Set(value As Boolean)
                m_IsTied = value
            End Set
        End Property


        Public ReadOnly Property HasTimePanalty As Boolean
            Get
                Dim ReturnValue As Boolean = False
                ' PTA and PTP are the only statuses treated as time penalties.
                If Me.Status_Typed = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.PTA Then
                    ReturnValue = True
                ElseIf Me.Status_Typed = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.PTP Then
                    ReturnValue = True
                End If
                Return ReturnValue
            End Get
        End Property

        Public ReadOnly Property NeedsTCFChange As Boolean
            Get
                Dim ReturnValue As Boolean = True
                ' Compares display text, not numbers, so a corrected value that rounds to the
                ' current displayed handicap needs no change.
                Dim CurrentTCF As String = Me.tblHcapsRow.ToString
                Dim NewTCF As String = RENDALORBase.DisplayHcapString(CorrectedTCF, tblHcapsRow.tblClassesRow.HcapType_Typed)
                ' The comparison is case-sensitive because ignoreCase is False.
                If String.Compare(CurrentTCF, NewTCF, False) = 0 Then
                    ReturnValue = False
                End If
                Return ReturnValue

            End Get
        End Property

        Public ReadOnly Property NHCNotes As String
            Get
                Dim Return_Value As New System.Text.StringBuilder
                ' Each note goes on its own line with a leading space. The result is empty when
                ' the handicap hit no limit and there was no sting.
                Select Case Me.TCFLimitType_Typed
                    Case Enum_TCFLimitType.Floor
                        Return_Value.AppendLine(" hit handicap floor")
                    Case Enum_TCFLimitType.Roof
                        Return_Value.AppendLine(" hit handicap ceiling")
                End Select
                Select Case Me.StingType_Typed
                    Case Enum_StingType.Down
                        Return_Value.AppendLine(" sting down")
                    Case Enum_StingType.Up
                        Return_Value.AppendLine(" sting up")
                End Select
                Return Return_Value.ToString
            End Get
        End Property

        ''' <summary>
        ''' Counts results sharing this place. PlaceAndStatusString adds "=" when it is above 1.
        ''' </summary>
        Public Property NumberEqual As Integer
            Get
                Return m_NumberEqual
            End Get
            Friend Set(value As Integer)
                m_NumberEqual = value
            End Set
        End Property

        Public Property Place As Integer
            Get
                Return m_Place
            End Get
            Friend Set(value As Integer)
                m_Place = value
            End Set
        End Property

        Public ReadOnly Property PlaceAndStatusString As String
            Get
                Dim ReturnValue As New System.Text.StringBuilder(10)

                ' Finishers show their place, with "=" when tied. A nonzero finisher status is
                ' appended after a slash, so a tied third with a 20% PTP shows "3=/PTP_20%".
                If Me.Status_Typed < 100 Then
                    ReturnValue.Append(Place.ToString)
                End If
                If Me.Status_Typed < 100 AndAlso NumberEqual > 1 Then
                    ReturnValue.Append("=")
                End If
                If Me.Status_Typed > 0 AndAlso Me.Status_Typed < 100 Then
                    ReturnValue.Append(String.Format("/{0}", ResultStatusString))
                End If
                ' Statuses from 100 up show only the status code, with no place.
                If Me.Status_Typed >= 100 Then
                    ReturnValue.Append(ResultStatusString)
                End If
                Return ReturnValue.ToString
            End Get
        End Property

        Public ReadOnly Property PointsString(Optional ByVal IncludeStatus As Boolean = False) As String
            Get
                Dim ReturnValue As String
                ' Trims trailing zeros from milli-points: 3000 shows "3", 2500 shows "2.5", and
                ' 2250 shows "2.25". Decimal division keeps values such as 2333 from float error
                ' before rounding to "2.33".
                If MilliPoints Mod 1000 = 0 Then
                    ReturnValue = (MilliPoints \ 1000).ToString("0")
                ElseIf MilliPoints Mod 100 = 0 Then
                    ReturnValue = (New Decimal(MilliPoints) / New Decimal(1000)).ToString("0.0")
                Else
                    ReturnValue = (New Decimal(MilliPoints) / New Decimal(1000)).ToString("0.00")
                End If
                ' The status suffix is added before the discard brackets, giving for example
                ' "(3/PTP_20%)".
                If IncludeStatus AndAlso Me.Status_Typed <> RendalorBase.ResultStatus.OK Then
                    ReturnValue &= String.Format("/{0}", ResultStatusString)
                End If
                If Discarded Then
                    ReturnValue = String.Format("({0})", ReturnValue)
                End If
                Return ReturnValue
            End Get
        End Property

        Public ReadOnly Property RDGIsStarter As Boolean
            Get
                Dim ReturnValue As Boolean
                If Status_Typed = RENDALORBase.ResultStatus.RDG Then
                    ' For RDG, bit 7 of StatusSupplement is a flag. For example, a supplement of
                    ' 640128 (2500 × 256 + 128) sets this flag to true.
                    ReturnValue = ((StatusSupplement And (1 << 7)) = (1 << 7))
                Else
                    ReturnValue = False
                End If

                Return ReturnValue
            End Get
        End Property

        Public ReadOnly Property RDGMilliPoints As Integer
            Get
                If Status_Typed = RENDALORBase.ResultStatus.RDG Then
                    ' The RDG points sit above the low 8 bits, so the same 640128 gives 2500
                    ' milli-points. Any other status returns 0.
                    Return StatusSupplement >> 8
                Else
                    Return 0
                End If
            End Get
        End Property

    End Class

End Class
