''' <summary>
''' A user control for entering one competitor's result. The result is a finish time through
''' RendalorDateTimePicker1, or a place through nudPlace when finish times are hidden, plus laps,
''' notes, guest names and a status held by ResultStatus641. ShowFinishTime and the status's
''' IsFinisher flag together decide which of the picker, place box and laps box are visible.
''' FinisherChanged resets their values whenever the finisher flag flips. FinishTime converts
''' between the two modes, storing a place N as StartTime plus N minutes. StartTime should be set
''' before FinishTime, TimeLimit or LatestFinishTime, because each is measured against it.
''' </summary>
Public Class ResultControl

    Public Event DateChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private m_LatestFinishTime As DateTime = DateTime.MinValue
    ''' <summary>
    ''' Lowest place a finisher may have; place 0 is kept for non-finishers.
    ''' </summary>
    Private Const m_NumberEqual As Integer = 1
    ''' <summary>
    ''' Only reaches nudPlace.Maximum when MaxPlaceAllowed is assigned; until then the field and the
    ''' box can differ.
    ''' </summary>
    Private m_MaxPlaceAllowed As Integer = 9999
    Private m_MinPlaceAllowed As Integer
    Private m_ShowFinishTime As Boolean = True
    Private m_ShowLaps As Boolean
    Private m_StartTime As DateTime
    Private m_TimeLimit As DateTime = DateTime.MaxValue


    ''' <summary>
    ''' Value 1 is unused; FocusOn maps each member to a picker part or to a child control.
    ''' </summary>
    Public Enum Enum_ResultControlPart
        Calendar = 0
        Hour = 2
        Minute = 3
        Second = 4
        Place = 5
        Laps = 6
        Notes = 7
        Status = 8
    End Enum

    ''' <summary>
    ''' Time parts, place and laps take focus only while visible, so a hidden box is never focused;
    ''' notes and status always take it.
    ''' </summary>
    Public Sub FocusOn(ByVal thisPart As Enum_ResultControlPart)
        Select Case thisPart
            Case Enum_ResultControlPart.Calendar
                If RendalorDateTimePicker1.Visible Then
                    RendalorDateTimePicker1.Focus()
                    RendalorDateTimePicker1.FocusOn(RendalorDateTimePicker.Part.Calendar)
                End If
            Case Enum_ResultControlPart.Hour
                If RendalorDateTimePicker1.Visible Then
                    RendalorDateTimePicker1.Focus()
                    RendalorDateTimePicker1.FocusOn(RendalorDateTimePicker.Part.Hours)
                End If
            Case Enum_ResultControlPart.Minute
                If RendalorDateTimePicker1.Visible Then
                    RendalorDateTimePicker1.Focus()
                    RendalorDateTimePicker1.FocusOn(RendalorDateTimePicker.Part.Minutes)
                End If
            Case Enum_ResultControlPart.Second
                If RendalorDateTimePicker1.Visible Then
                    RendalorDateTimePicker1.Focus()
                    RendalorDateTimePicker1.FocusOn(RendalorDateTimePicker.Part.Seconds)
                End If
            Case Enum_ResultControlPart.Place
                If nudPlace.Visible Then nudPlace.Focus()
            Case Enum_ResultControlPart.Laps
                If nudLaps.Visible Then nudLaps.Focus()
            Case Enum_ResultControlPart.Notes
                txtNotes.Focus()
            Case Enum_ResultControlPart.Status
                ResultStatus641.Focus()
        End Select

    End Sub

    Private Sub RendalorDateTimePicker1_DateChanged() Handles RendalorDateTimePicker1.DateChanged

        ' The event is re-raised with no sender and empty arguments, so handlers cannot tell which
        ' control fired it.
        RaiseEvent DateChanged(Nothing, New EventArgs)
    End Sub

    Private Sub RendalorDateTimePicker1_TimeChanged() Handles RendalorDateTimePicker1.TimeChanged
        ' Moves the cursor on from the time to the laps box when that box is shown, so keyboard
        ' entry flows from time to laps.
        If nudLaps.Visible Then nudLaps.Focus()
    End Sub

    Private Sub nudLaps_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudLaps.GotFocus
        ' Selects the first nine characters so that typed digits replace the current value rather
        ' than append to it.
        nudLaps.Select(0, 9)
    End Sub

    ''' <summary>
    ''' Forwards focus from the control itself to its first usable part: the picker in time mode,
    ''' otherwise place if enabled, else status.
    ''' </summary>
    Private Sub ResultControl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        If m_ShowFinishTime Then
            RendalorDateTimePicker1.Focus()
        Else
            If nudPlace.Enabled Then nudPlace.Focus() Else ResultStatus641.Focus()
        End If
    End Sub

    Private Sub ResultControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AllowPlaceEdit is applied only here, at load; setting it afterwards does not change
        ' nudPlace.Enabled.
        nudPlace.Enabled = AllowPlaceEdit
    End Sub

    Private Sub ResultControl_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Runs on every repaint, so txtEqual stays hidden even if something else shows it.
        txtEqual.Visible = False
    End Sub

    Private Sub ResultStatus641_FinisherChanged() Handles ResultStatus641.FinisherChanged
        nudPlace.Visible = ResultStatus641.IsFinisher AndAlso Not ShowFinishTime
        RendalorDateTimePicker1.Visible = ResultStatus641.IsFinisher AndAlso ShowFinishTime
        If ResultStatus641.IsFinisher Then
            If RendalorDateTimePicker1.Visible Then
                ' A new finisher in time mode is preset to LatestFinishTime, which is never
                ' earlier than StartTime.
                FinishTime = LatestFinishTime
            Else
                ' The minimum is raised to 1 before the value is set, and the place is then preset
                ' to the maximum (9999 by default).
                MinPlaceAllowed = m_NumberEqual

                nudPlace.Value = MaxPlaceAllowed
            End If
        Else
            ' Lowering the minimum to 0 lets a non-finisher keep place 0.
            MinPlaceAllowed = 0
        End If
        nudLaps.Visible = ResultStatus641.IsFinisher AndAlso ShowFinishTime AndAlso ShowLaps
    End Sub

    Public Property AllowPlaceEdit() As Boolean = True

    Public Property AllowTimePenalties() As Boolean
        Private Get
            Return ResultStatus641.AllowTimePenalties
        End Get
        Set(ByVal value As Boolean)
            ResultStatus641.AllowTimePenalties = value
        End Set
    End Property

    Public Property FinishTime() As DateTime
        Get
            Dim thisFinishTime As DateTime

            If ShowFinishTime Then
                thisFinishTime = RendalorDateTimePicker1.DateTime
                If ResultStatus641.IsFinisher Then
                    ' A finisher whose time is within one second of the start is reported as
                    ' StartTime plus one second. For example, with a start of 10:00:00 and a
                    ' picker time of 10:00:00.4, the result is 10:00:01. This keeps a finisher's
                    ' time distinct from the exact StartTime that non-finishers report.
                    If Math.Abs(thisFinishTime.Subtract(StartTime).TotalMilliseconds) < 1000 Then
                        thisFinishTime = StartTime.AddSeconds(1)
                    End If
                Else
                    thisFinishTime = StartTime
                End If
            Else
                If ResultStatus641.IsFinisher Then
                    ' Place mode encodes the place as minutes after the start: place 3 becomes
                    ' StartTime plus 3 minutes.
                    thisFinishTime = StartTime.AddMinutes(Convert.ToInt32(nudPlace.Value))
                Else
                    thisFinishTime = StartTime
                End If
            End If
            Return thisFinishTime
        End Get
        Set(ByVal value As DateTime)
            If ShowFinishTime Then
                RendalorDateTimePicker1.DateTime = value
            Else

                Dim thisPlace As Integer

                ' This reverses the encoding. More than 30 seconds after the start counts as a
                ' place, found by rounding the minutes with CInt, which rounds halves to even. For
                ' example, start plus 3 min 10 s gives 3.17, which becomes place 3. Anything above
                ' 30 seconds rounds to at least 1.
                If value.Subtract(StartTime).TotalSeconds > 30 Then
                    thisPlace = CInt(value.Subtract(StartTime).TotalMinutes)

                    ' Places beyond the box's maximum are clamped to it instead of being assigned
                    ' out of range.
                    If thisPlace <= nudPlace.Maximum Then
                        nudPlace.Value = thisPlace
                    Else
                        nudPlace.Value = nudPlace.Maximum
                    End If
                    MinPlaceAllowed = m_NumberEqual

                Else
                    ' The minimum must drop to 0 before the value does, because NumericUpDown
                    ' rejects a value below its Minimum.
                    MinPlaceAllowed = 0
                    nudPlace.Value = 0
                End If
            End If
        End Set
    End Property

    Public Property GuestHelm() As String
        Get
            Return Trim(txtGuestHelm.Text)
        End Get
        Set(ByVal value As String)
            txtGuestHelm.Text = value
        End Set
    End Property

    Public Property GuestCrew() As String
        Get
            Return Trim(txtGuestCrew.Text)
        End Get
        Set(ByVal value As String)
            txtGuestCrew.Text = value
        End Set
    End Property

    Public Property Laps() As Integer
        Get
            RENDALOR.TALTETO.BL.TakeTypedNumbers(nudLaps)
            Return nudLaps.Value
        End Get
        Set(ByVal value As Integer)
            nudLaps.Value = value
        End Set
    End Property

    Public Property LatestFinishTime() As DateTime
        Get
            ' Never earlier than StartTime; while unset (MinValue) it returns StartTime.
            If m_LatestFinishTime < m_StartTime Then
                Return m_StartTime
            Else
                Return m_LatestFinishTime
            End If
        End Get
        Set(ByVal value As DateTime)
            m_LatestFinishTime = value
        End Set
    End Property

    Public Property MaxPlaceAllowed() As Integer
        Get
            Return m_MaxPlaceAllowed
        End Get
        Set(ByVal value As Integer)
            m_MaxPlaceAllowed = value
            ' The box's maximum follows this value, which is the number FinisherChanged presets
            ' for new finishers.
            nudPlace.Maximum = value
        End Set
    End Property

    ''' <summary>
    ''' Private, so only this control's finisher and time logic changes the lower bound.
    ''' </summary>
    Private Property MinPlaceAllowed() As Integer
        Get
            Return m_MinPlaceAllowed
        End Get
        Set(ByVal value As Integer)
            m_MinPlaceAllowed = value
            nudPlace.Minimum = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return txtNotes.Text
        End Get
        Set(ByVal value As String)
            txtNotes.Text = value
        End Set
    End Property

    Public Property ShowFinishTime() As Boolean
        Get
            Return m_ShowFinishTime
        End Get
        Set(ByVal value As Boolean)
            m_ShowFinishTime = value
            ' Each control is shown only for finishers, with place and picker shown in opposite
            ' modes.
            nudPlace.Visible = (Not value AndAlso ResultStatus641.IsFinisher)
            RendalorDateTimePicker1.Visible = (value AndAlso ResultStatus641.IsFinisher)
            If value Then
                labPlace.Text = "Finish"
            Else
                labPlace.Text = "Place:"
            End If
        End Set
    End Property

    Public Property ShowLaps() As Boolean
        Get
            Return m_ShowLaps
        End Get
        Set(ByVal value As Boolean)
            m_ShowLaps = value
            labLaps.Visible = value
            ' The laps box is shown whatever the finisher status; the next FinisherChanged narrows
            ' it to finishers in time mode.
            nudLaps.Visible = value
        End Set
    End Property

    Public Property StartTime() As DateTime
        Get
            Return m_StartTime
        End Get
        Set(ByVal value As DateTime)
            ' The picker accepts times from the start to one year after it, and its stopwatch
            ' counts from the start.
            RendalorDateTimePicker1.MinDateTime = value
            RendalorDateTimePicker1.MaxdateTime = value.AddYears(1)
            RendalorDateTimePicker1.StopWatchStartTime = value
            m_StartTime = value
        End Set
    End Property

    Public Property Status64() As Long
        Get
            Return ResultStatus641.Status64
        End Get
        Set(ByVal value As Long)
            ResultStatus641.Status64 = value
        End Set
    End Property

    Public Property TimeLimit() As DateTime
        Get
            Return m_TimeLimit
        End Get
        Set(ByVal value As DateTime)
            ' A limit before the start is clamped up to the start.
            If value < StartTime Then m_TimeLimit = StartTime Else m_TimeLimit = value
            ' The label is updated only when the limit is more than 100 ms after the start;
            ' otherwise its earlier text and visibility stay.
            If m_TimeLimit > StartTime.AddMilliseconds(100) Then
                labTimeLimit.Visible = ShowFinishTime
                labTimeLimit.Text = "Time limit " & m_TimeLimit.ToLongTimeString()
            End If
        End Set
    End Property

    Public Property UseStopWatch() As Boolean
        Get
            Return RendalorDateTimePicker1.UseStopWatch
        End Get
        Set(ByVal value As Boolean)
            ' A pass-through to the picker; this control keeps no copy of its own.
            RendalorDateTimePicker1.UseStopWatch = value
        End Set
    End Property

End Class
