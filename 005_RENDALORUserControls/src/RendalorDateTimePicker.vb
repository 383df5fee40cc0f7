' A date-and-time picker user control built from a month calendar and three masked boxes for
' hours, minutes and seconds. The DateTime property joins the selected day (or, in stop-watch
' mode, StopWatchStartTime) with the span read from the boxes, and splits a new value back into
' them. The calendar and the boxes keep their own state, so reading DateTime always rebuilds the
' value from the controls. Stop-watch mode hides the calendar, lets hours reach 99, and paints a
' note that the value is elapsed time.
Imports System.ComponentModel

<DefaultBindingProperty("DateTime")> _
Public Class RendalorDateTimePicker

    Public Enum Part
        Calendar
        Hours
        Minutes
        Seconds
    End Enum

    ''' <summary>
    ''' Both events pass Nothing as sender. DateChanged comes from a day picked with the mouse or
    ''' keyboard, and TimeChanged comes each time the seconds box holds two digits.
    ''' </summary>
    Public Event DateChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event TimeChanged(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Holds the calendar's first shown day (today) until the user picks a date or DateTime is set.
    ''' </summary>
    Private dDateSelected As DateTime
    ''' <summary>
    ''' Holds the last value read or written through DateTime. The getter overwrites it on every
    ''' read.
    ''' </summary>
    Private m_DateTime As DateTime
    Private m_MaxdateTime As DateTime
    Private m_MinDateTime As DateTime
    Private m_UseStopWatch As Boolean
    ''' <summary>
    ''' In stop-watch mode this is the base to which the typed elapsed time is added.
    ''' </summary>
    Private _StopWatchStartTime As System.DateTime

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Starts the stored day at the calendar's initial selection, so DateTime has a day even
        ' before the user clicks.
        dDateSelected = Calendar.SelectionStart
        ' Setting the fields directly does not touch the calendar's own range. The Min and Max
        ' setters skip values at or below this floor for the same reason.
        m_MinDateTime = #1/1/1900#
        m_MaxdateTime = #1/1/3000#
    End Sub


    Private Sub Calendar_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles Calendar.DateSelected
        dDateSelected = e.Start
        RaiseEvent DateChanged(Nothing, New EventArgs)
    End Sub

    Private Sub Calendar_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Calendar.KeyUp
        ' Keys move the selected day without raising DateSelected, so a day changed from the
        ' keyboard is stored and passed on here.
        If Calendar.SelectionStart = dDateSelected Then Exit Sub
        dDateSelected = Calendar.SelectionStart
        RaiseEvent DateChanged(Nothing, New EventArgs)
    End Sub

    Private Sub Calendar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calendar.LostFocus
        ' The colour is changed when focus leaves and is not restored anywhere in this class.
        Calendar.BackColor = Color.Beige
    End Sub

    Private Sub Calendar_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calendar.Resize
        mtbHours.Left = Calendar.Left
        labHours.Left = mtbHours.Left
        mtbSeconds.Left = Calendar.Right - mtbSeconds.Width
        labSeconds.Left = mtbSeconds.Left
        ' Centres minutes between hours and seconds. For example, hours right edge 40 and seconds
        ' left 100 give a midpoint of 70, and a 20-wide box then starts at 60.
        Dim middleX = (mtbSeconds.Left + mtbHours.Right) \ 2
        mtbMinutes.Left = middleX - mtbMinutes.Width \ 2
        labMins.Left = mtbMinutes.Left
        ' Each colon is centred in the gap between its neighbouring boxes.
        labColon1.Left = (mtbHours.Right + mtbMinutes.Left) \ 2 - labColon1.Width \ 2
        labColon2.Left = (mtbMinutes.Right + mtbSeconds.Left) \ 2 - labColon2.Width \ 2
    End Sub

    'public focus set
    Public Sub FocusOn(ByVal thisPart As Part)
        Select Case thisPart
            Case Part.Calendar
                ' The calendar is hidden in stop-watch mode, so focus goes to hours instead.
                If UseStopWatch Then mtbHours.Focus() Else Calendar.Focus()
            Case Part.Hours
                mtbHours.Focus()
            Case Part.Minutes
                mtbMinutes.Focus()
            Case Part.Seconds
                mtbSeconds.Focus()
        End Select
    End Sub

    Private Sub RendalorDateTimePicker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Applies the mode once the control is loaded. Setting UseStopWatch later applies it
        ' again.
        SetupControl()
    End Sub

    Private Sub RendalorDateTimePicker_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        'when stop watch draw warning text
        If Calendar.Visible Then Exit Sub
        ' The text box sits 10 pixels inside the sides and below the hours box. DrawString wraps
        ' the warning inside it.
        Dim rectTxt As New Rectangle
        rectTxt.X = ClientRectangle.X + 10
        rectTxt.Y = mtbHours.Bottom + 10
        rectTxt.Width = ClientRectangle.Width - 20
        rectTxt.Height = ClientRectangle.Height - mtbHours.Height - 20
        Using fnt As New Font(Font.FontFamily, 25, FontStyle.Bold, GraphicsUnit.Pixel)
            e.Graphics.DrawString("Stop Watch Time (Elapsed Time) not Clock Time", fnt, Brushes.Gray, rectTxt)
        End Using
    End Sub

    Private Sub mtbHours_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtbHours.GotFocus
        mtbHours.SelectAll()
    End Sub

    Private Sub mtbHours_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtbHours.TextChanged
        ' Any write of two characters moves focus on, including writes made from code. The mask
        ' says when both are in: Mono's Text counts the prompt characters of a part-filled box.
        If mtbHours.MaskCompleted Then mtbMinutes.Focus()
    End Sub

    Private Sub mtbHours_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mtbHours.Validating
        ' Validation starts out rejecting the input. Cancelling keeps focus in the box, and the
        ' clamped value is written back and selected so the user can retype it.
        e.Cancel = True
        Dim iResult As Integer = 0
        ' The limit depends on the mode. Stop-watch hours run 0 to 99 and clock hours 0 to 23, so
        ' typing 30 on a clock shows "23" with focus held. Text that does not parse shows "00".
        If IsNumeric(mtbHours.Text) AndAlso Integer.TryParse(mtbHours.Text, iResult) AndAlso iResult >= 0 Then
            If UseStopWatch Then
                If iResult <= 99 Then
                    e.Cancel = False
                Else
                    iResult = 99
                End If
            Else
                If iResult <= 23 Then
                    e.Cancel = False
                Else
                    iResult = 23
                End If
            End If
        End If
        If e.Cancel Then
            mtbHours.Text = iResult.ToString("00")
            mtbHours.SelectAll()
        Else
            ' Writing back even valid input pads it to two digits, such as 7 to "07".
            mtbHours.Text = iResult.ToString("00")
        End If
    End Sub

    Private Sub mtbMinutes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtbMinutes.GotFocus
        mtbMinutes.SelectAll()
    End Sub

    Private Sub mtbMinutes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtbMinutes.TextChanged
        If mtbMinutes.MaskCompleted Then mtbSeconds.Focus()
    End Sub

    Private Sub mtbMinutes_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mtbMinutes.Validating
        e.Cancel = True
        Dim iResult As Integer = 0
        ' The same rule as hours with a fixed 0 to 59 range. A negative parse becomes "00" and
        ' anything above 59 becomes "59", both held for correction.
        If IsNumeric(mtbMinutes.Text) AndAlso Integer.TryParse(mtbMinutes.Text, iResult) Then
            If iResult >= 0 Then
                If iResult <= 59 Then
                    e.Cancel = False
                Else
                    iResult = 59
                End If
            Else
                iResult = 0
            End If
        End If
        If e.Cancel Then
            mtbMinutes.Text = iResult.ToString("00")
            mtbMinutes.SelectAll()
        Else
            mtbMinutes.Text = iResult.ToString("00")
        End If
    End Sub

    Private Sub mtbSeconds_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtbSeconds.GotFocus
        mtbSeconds.SelectAll()
    End Sub

    Private Sub mtbSeconds_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtbSeconds.TextChanged
        ' Completing the seconds box is the only place TimeChanged is raised. Edits to hours or
        ' minutes alone do not raise it.
        If mtbSeconds.MaskCompleted Then RaiseEvent TimeChanged(Nothing, New EventArgs)
    End Sub

    Private Sub mtbSeconds_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mtbSeconds.Validating
        e.Cancel = True
        Dim iResult As Integer = 0
        ' Uses the same 0 to 59 clamp as minutes.
        If IsNumeric(mtbSeconds.Text) AndAlso Integer.TryParse(mtbSeconds.Text, iResult) Then
            If iResult >= 0 Then
                If iResult <= 59 Then
                    e.Cancel = False
                Else
                    iResult = 59
                End If
            Else
                iResult = 0
            End If
        End If
        If e.Cancel Then
            mtbSeconds.Text = iResult.ToString("00")
            mtbSeconds.SelectAll()
        Else
            mtbSeconds.Text = iResult.ToString("00")
        End If
    End Sub

    Private Sub SetupControl()
        ' Paint draws the stop-watch warning only while the calendar is hidden.
        Calendar.Visible = Not UseStopWatch
    End Sub

    Public Property DateTime() As DateTime
        Get
            If UseStopWatch Then
                ' The value is the start time plus the elapsed span. For example, a start at 09:00
                ' and boxes reading 26:00:00 give 11:00 on the following day.
                m_DateTime = StopWatchStartTime.Add(TimeHMS)
            Else
                m_DateTime = dDateSelected.Add(TimeHMS)
            End If
            Return m_DateTime
        End Get
        Set(ByVal value As DateTime)
            ' The value is clamped to the range before it is split, so MaxdateTime wins if the
            ' range is inverted.
            If value < MinDateTime Then value = MinDateTime
            If value > MaxdateTime Then value = MaxdateTime
            m_DateTime = value
            If UseStopWatch Then
                ' In stop-watch mode only the boxes change: the difference from the start time is
                ' shown as up to 99 hours.
                TimeHMS = value - StopWatchStartTime
            Else
                ' In clock mode the midnight part goes to the calendar and the remainder to the
                ' boxes. For example, 14:30:05 selects that day and shows 14, 30 and 05.
                dDateSelected = m_DateTime.Date
                Calendar.SetDate(dDateSelected)
                TimeHMS = m_DateTime - dDateSelected
            End If
        End Set
    End Property

    Public Property MaxdateTime() As DateTime
        Get
            Return m_MaxdateTime
        End Get
        Set(ByVal value As DateTime)
            m_MaxdateTime = value
            ' Only values past the constructor's default floor reach the calendar. The opposite
            ' bound is widened first so the calendar never holds a minimum above its maximum,
            ' which it rejects.
            If value > #1/1/1900# Then
                If Calendar.MinDate > value.Date Then Calendar.MinDate = value.Date
                Calendar.MaxDate = value.Date
            End If
        End Set
    End Property

    Public Property MinDateTime() As DateTime
        Get
            Return m_MinDateTime
        End Get
        Set(ByVal value As DateTime)
            m_MinDateTime = value
            ' This mirrors MaxdateTime: the calendar's maximum is raised first if needed, then its
            ' minimum is set.
            If value > #1/1/1900# Then
                If Calendar.MaxDate < value.Date Then Calendar.MaxDate = value.Date
                Calendar.MinDate = value.Date
            End If
        End Set
    End Property

    Public Property StopWatchStartTime() As System.DateTime
        Get
            Return _StopWatchStartTime
        End Get
        Set(ByVal value As System.DateTime)
            _StopWatchStartTime = value
        End Set
    End Property

    Private Property TimeHMS() As TimeSpan
        Get
            Dim hr As Integer = 0
            Integer.TryParse(mtbHours.Text, hr)
            ' Hours past 23 are split into days so stop-watch values fit a TimeSpan. For example,
            ' 99 gives 4 days and 3 hours, which matches the setter's cap. A box that does not
            ' parse counts as zero.
            Dim dy As Integer = hr \ 24
            hr = hr Mod 24
            Dim mn As Integer = 0
            Integer.TryParse(mtbMinutes.Text, mn)
            Dim sc As Integer = 0
            Integer.TryParse(mtbSeconds.Text, sc)
            Return New TimeSpan(dy, hr, mn, sc)
        End Get
        Set(ByVal value As TimeSpan)

            'For stop watch display the TimeSpan as up to 99 hours
            '   note: the value is capped at 4 days 3:59:59
            If value.Days > 0 AndAlso UseStopWatch Then
                Dim maxvalue As New TimeSpan(4, 3, 59, 59)
                If value > maxvalue Then value = maxvalue
                ' For example, 1 day and 2 hours shows "26". The cap keeps this at 99 at most.
                Dim iStopwatchHours = CInt(value.Days * 24 + value.Hours)
                iStopwatchHours = Math.Min(iStopwatchHours, 99)
                mtbHours.Text = iStopwatchHours.ToString("00")
            Else
                ' When there are no whole days, or in clock mode, only the hour of the day is
                ' shown and any days are dropped.
                mtbHours.Text = value.Hours.ToString("00")
            End If
            mtbMinutes.Text = value.Minutes.ToString("00")
            mtbSeconds.Text = value.Seconds.ToString("00")
        End Set
    End Property

    Public Property UseStopWatch() As Boolean
        Get
            Return m_UseStopWatch
        End Get
        Set(ByVal value As Boolean)
            m_UseStopWatch = value
            ' Toggling the mode takes effect at once. The box values are kept, so an existing
            ' stop-watch hour above 23 is read back as extra days.
            SetupControl()
        End Set
    End Property

End Class
