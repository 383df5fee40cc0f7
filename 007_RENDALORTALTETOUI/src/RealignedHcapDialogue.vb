' Lets the user pick a series from a tree of non-level classes and tune the settings for
' recalculating handicaps from that series' results. SetupForm is the single refresh routine.
' Load, the tree's selection event and every numeric box call it to rebuild the labels, the
' visible controls, the warnings and the OK button state. On OK, the chosen class decides the
' path. For NHC classes, series results are realigned from a date the user picks. For other
' classes, addRealignedHcaps runs and its outcome is summarised in a report, while the series'
' progress events drive the progress bar. The poor-performer threshold and minimum good performers
' are read from shared state on load and written back on OK.
Imports RENDALOR.TALTETO.BL.HRRDB
Imports System.Text
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.Outputs
Public Class RealignedHcapDialogue
    ''' <summary>
    ''' Series passed in by the caller; Load compares each tree entry against it by reference to
    ''' decide which entry starts selected, then scrolls to it.
    ''' </summary>
    Private ReadOnly m_InitialSeries As tblSeriesRow
    Public Sub New(ByVal startingSeries As tblSeriesRow, ByVal RunningMeanRaces As Integer, ByVal MinChangePercent As Decimal)
        InitializeComponent()
        ' Setting the numeric values below can raise their ValueChanged handlers and so run
        ' SetupForm before Load has filled the tree; Load runs SetupForm again once the tree and
        ' thresholds are in place.
        m_InitialSeries = startingSeries
        nudRacesToAverageOver.Value = RunningMeanRaces
        nudMinPercentChange.Value = MinChangePercent
    End Sub

    ''' <summary>
    ''' Rebuilds the whole form state from the current selection and numeric values, so it can be
    ''' called any number of times and in any order. It has three outcomes: no series selected, an
    ''' NHC class, or a progressive-handicap class.
    ''' </summary>
    Private Sub SetupForm()
        Dim TheSeries As tblSeriesRow = Me.SeriesChosen
        ClearMessages()

        ' The 1.1 cut-off treats 0 and 1 alike as "no averaging". For example, 3 gives "Calculate
        ' a mean over 3 races".
        If nudRacesToAverageOver.Value > 1.1D Then
            labAverageOverNRaces.Text = String.Format("Calculate a mean over {0:0} races", nudRacesToAverageOver.Value)
        Else
            labAverageOverNRaces.Text = "Calculate each race individually"
        End If
        labPoorPerformanceThreshold.Text = String.Format("Exclude boats more than {0:0.0}% slower than average", nudPoorPerformanceThreshold.Value)
        If nudMinGoodPerformers.Value > 1.1D Then
            labRequiredGoodPerformers.Text = String.Format("Exclude races with less than {0} good performers", nudMinGoodPerformers.Value)
        Else
            labRequiredGoodPerformers.Text = "Include all races"
        End If
        ' Any value above 0.01 is shown to one decimal place, so 0.5 reads "at least 0.5%". Zero
        ' reads as implementing every change.
        If Me.minChangePercent > 0.01 Then
            labMinPercentChange.Text = String.Format("Only implement changes of at least {0:0.0}%", Me.minChangePercent)
        Else
            labMinPercentChange.Text = "Implement all changes however small."
        End If
        ' Without a series there is nothing to calculate, so OK is disabled and all tuning
        ' controls are hidden.
        If TheSeries Is Nothing Then
            txtHeader.Text = "Set new progressive handicaps"
            btnOK.Enabled = False
            labAverageOverNRaces.Visible = False
            labPoorPerformanceThreshold.Visible = False
            labRequiredGoodPerformers.Visible = False
            labMinPercentChange.Visible = False
            nudMinGoodPerformers.Visible = False
            nudMinPercentChange.Visible = False
            nudPoorPerformanceThreshold.Visible = False
            nudRacesToAverageOver.Visible = False
        ElseIf TheSeries.tblClassesRow.IsNHC Then
            txtHeader.Text = String.Format("Set realigned handicaps in class '{0}'", TheSeries.tblClassesRow.Name)
            btnOK.Enabled = True
            labAverageOverNRaces.Visible = False
            labPoorPerformanceThreshold.Visible = False
            labRequiredGoodPerformers.Visible = False
            labMinPercentChange.Visible = False
            nudMinGoodPerformers.Visible = False
            nudMinPercentChange.Visible = False
            nudPoorPerformanceThreshold.Visible = False
            nudRacesToAverageOver.Visible = False
        Else
            labAverageOverNRaces.Visible = True
            labPoorPerformanceThreshold.Visible = True
            labRequiredGoodPerformers.Visible = True
            labMinPercentChange.Visible = True
            nudMinGoodPerformers.Visible = True
            nudMinPercentChange.Visible = True
            nudPoorPerformanceThreshold.Visible = True
            nudRacesToAverageOver.Visible = True
            Dim NoofRaces As Integer

            txtHeader.Text = String.Format("Set new progressive handicaps in class '{0}'", TheSeries.tblClassesRow.Name)
            txtHeader.Text &= String.Format(" based on the results of the '{0}' series.", TheSeries.Name)
            NoofRaces = TheSeries.GettblRacesRows.Length
            ' A series with 1 race always blocks OK. With 4 races and averaging set to 5, the
            ' second branch blocks it. With 5 or more races, OK is enabled.
            If NoofRaces <= 1 Then
                AddMessage(String.Format("This series has only {0} race, so there can be no new handicaps.", NoofRaces))
                btnOK.Enabled = False
            ElseIf NoofRaces < nudRacesToAverageOver.Value Then
                AddMessage(String.Format("This series has only {0} races, so with the number of races to average over set to {1} there will be no new handicaps.", NoofRaces, nudRacesToAverageOver.Value))
                btnOK.Enabled = False
            Else
                btnOK.Enabled = True
            End If
            ' This is a warning only, not a block; btnOK_Click sets HcapCanVary to True on either
            ' path.
            If TheSeries.HcapCanVary = False Then
                AddMessage("Progressive handicaps only work if the 'Handicap can vary' series switch is set in the Race Schedule.")
                AddMessage("If you click OK the 'Handicap can vary' series switch will be set for you.")
            End If
        End If
        ' The message box appears only when at least one message was added during this refresh.
        txtMessages.Visible = txtMessages.Text <> String.Empty
    End Sub

    Private Sub ClearMessages()
        txtMessages.Text = String.Empty
    End Sub
    Private Sub AddMessage(ByVal msg As String)
        ' Separates consecutive messages with a blank line; the first message gets no leading
        ' break.
        If txtMessages.Text <> String.Empty Then
            txtMessages.Text &= vbCrLf
            txtMessages.Text &= vbCrLf
        End If
        txtMessages.Text &= msg
    End Sub

    Private Sub ProgressiveHcapDialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only classes whose IsLevel is false go into the tree, and every series of each such
        ' class is added.
        For Each CurrentClass As tblClassesRow In MyState.MyHRRDB.tblClasses.GetClasses(False)
            If Not CurrentClass.IsLevel Then
                For Each CurrentSeries As tblSeriesRow In CurrentClass.GetSeriesList
                    htvSeries.AddSeries(CurrentSeries, CurrentSeries Is m_InitialSeries)
                Next
            End If
        Next
        ' The stored thresholds are loaded before SetupForm so that its labels show the saved
        ' values rather than the designer defaults.
        nudPoorPerformanceThreshold.Value = MyState.MyHRRDB.thresholdPoorPerformer
        nudMinGoodPerformers.Value = State.ProgressiveHcapMinGoodPerformers
        htvSeries.ExpandAll()
        htvSeries.showSeries(m_InitialSeries)
        SetupForm()
        Me.HelpProvider1.SetHelpKeyword(Me, HelpKeyword)
    End Sub

    Private Sub nudRacesToAverageOver_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudRacesToAverageOver.ValueChanged
        SetupForm()
    End Sub
    Friend ReadOnly Property minChangePercent() As Decimal
        Get
            Return nudMinPercentChange.Value
        End Get
    End Property
    Friend ReadOnly Property RunningMeanRaces() As Integer
        Get
            Return CInt(nudRacesToAverageOver.Value)
        End Get
    End Property
    ''' <summary>
    ''' Returns the first selected series, or Nothing when nothing is selected. Any further
    ''' selections are ignored.
    ''' </summary>
    Friend ReadOnly Property SeriesChosen As tblSeriesRow
        Get
            Dim ReturnValue As tblSeriesRow = Nothing
            If htvSeries.selectedSeries.Count > 0 Then ReturnValue = htvSeries.selectedSeries(0)
            Return ReturnValue
        End Get
    End Property
    ''' <summary>
    ''' Declared WithEvents so that progress raised by the series during addRealignedHcaps reaches
    ''' thisSeries_ProgressiveHcapProgress.
    ''' </summary>
    Private WithEvents thisSeries As tblSeriesRow

#Region "Help Specific"
    ''' <summary>
    ''' The keyword used to identify which help topic should be shown
    ''' Install HTMLHelp files and add this string in the help files
    ''' </summary>
    Public Shared ReadOnly Property HelpKeyword As String
        Get
            Return m_HelpKeyword
        End Get
    End Property
    Private Const m_HelpKeyword As String = "ProgressiveHandicaps"
#End Region 'Help Specific

    Private Sub htvSeries_SeriesChanged() Handles htvSeries.SeriesChanged
        SetupForm()
    End Sub

    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudRacesToAverageOver.ValueChanged, nudMinPercentChange.ValueChanged, nudPoorPerformanceThreshold.ValueChanged, nudMinGoodPerformers.ValueChanged
        SetupForm()
    End Sub

    ''' <summary>
    ''' Whichever box raised the event, all four boxes are passed to TakeTypedNumbers.
    ''' </summary>
    Private Sub nud_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles nudRacesToAverageOver.Validating, nudMinPercentChange.Validating, nudPoorPerformanceThreshold.Validating, nudMinGoodPerformers.Validating
        TakeTypedNumbers(nudRacesToAverageOver, nudMinPercentChange, nudPoorPerformanceThreshold, nudMinGoodPerformers)
    End Sub

    Protected Overrides Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The cursor is saved here so the Finally block can restore it whether the calculation
        ' succeeds or throws.
        Dim savedCursor As System.Windows.Forms.Cursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            pbCalculating.Visible = True
            thisSeries = Me.SeriesChosen
            ' HcapCanVary is set before branching, which matches the promise made in the SetupForm
            ' message.
            thisSeries.HcapCanVary = True
            ' The thresholds are persisted before any calculation, so they are kept even if the
            ' user later cancels the date dialogue.
            MyState.MyHRRDB.thresholdPoorPerformer = nudPoorPerformanceThreshold.Value
            State.ProgressiveHcapMinGoodPerformers = CInt(nudMinGoodPerformers.Value)

            If thisSeries.tblClassesRow.IsNHC Then
                Using Results As ResultsOfSeries = thisSeries.GetSeriesResults(Date.MaxValue, False, False)
                    ' The default "valid from" date is the start of the day after the last race's
                    ' start. For example, a race starting in the evening gives midnight at the
                    ' start of the next calendar day.
                    Dim ValidFrom As Date = Results.RaceResults(Results.RaceResults.Count - 1).Race.StartTimeDate
                    Dim NextDay As Date = ValidFrom.AddDays(1)
                    Dim GetWhen As New GetDateTimeDialogue(NextDay.Date, "New handicap valid from", UserControls.RendalorDateTimePicker.Part.Calendar)
                    If GetWhen.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        Results.AddRealignedHandicaps(GetWhen.DateTime)
                        If MessageBox.Show(String.Format("Realigned handicaps added for class '{0}'.{1}Would you like to print the handicap history for the class?", Results.Series.tblClassesRow.Name, vbCrLf), Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                            PrintPage(Documents.GetHcapHistoryDoc(Me.thisSeries.tblClassesRow, 0, State.ClubName, State.TopLeftPrintImage, State.TopRightPrintImage), MyState, True, Enum_DocType.HcapHistory, Me)
                        End If
                    End If
                    ' The date dialogue is disposed inside the Using block, before the results
                    ' object is disposed.
                    GetWhen.Dispose()
                    GetWhen = Nothing
                End Using
            Else
                ' Passes the running-mean count, the minimum percentage change and the minimum
                ' good performers. The returned object lists good races, poor races and the races
                ' after which handicaps were added.
                Dim ProgRes As ProgressiveHcapReturn = thisSeries.addRealignedHcaps(RunningMeanRaces, minChangePercent, CInt(nudMinGoodPerformers.Value))
                Dim Msg As New StringBuilder
                Msg.AppendLine(String.Format("Realigned handicap report for class '{0}'.", thisSeries.tblClassesRow.Name))
                Msg.AppendLine(String.Format("Series '{0}' was used for the calculations.", thisSeries.Name))
                Msg.AppendLine()
                ' The report has three parts, each followed by a blank line: good races, poor
                ' races, and races that received new handicaps.
                If ProgRes.GoodRaces.Count < 1 Then
                    Msg.Append(String.Format("No races had more than the required {0} good performers.", ProgRes.MinGoodPerformers))
                Else
                    Msg.AppendLine(String.Format("The following races had more than the required {0} good performers:", ProgRes.MinGoodPerformers))
                    Dim first As Boolean = True
                    For Each Race As tblRacesRow In ProgRes.GoodRaces
                        If first Then
                            Msg.Append(Race.Name)
                            first = False
                        Else
                            Msg.Append(", " & Race.Name)
                        End If
                    Next
                    Msg.AppendLine(".")
                End If
                Msg.AppendLine()
                '-------------------------------------------------------
                Dim First2 As Boolean = True
                Dim PoorList As String = String.Empty
                ' The poor-race list is joined as "A, B, C" before the heading is chosen. It stays
                ' empty when there are no poor races.
                For Each Race As tblRacesRow In ProgRes.PoorRaces
                    If First2 Then
                        First2 = False
                        PoorList = Race.Name
                    Else
                        PoorList &= ", " & Race.Name
                    End If
                Next
                If ProgRes.PoorRaces.Count <= 0 Then
                    Msg.AppendLine("There were no poor races.")
                Else
                    Msg.AppendLine(String.Format("The following races had less than the required {0} good performers:{1}{2}", ProgRes.MinGoodPerformers, vbCrLf, PoorList))

                End If
                Msg.AppendLine()
                '-------------------------------------------------------

                If ProgRes.ProgressiveHcapsAddedAfter.Count > 0 Then
                    Msg.Append("New progressive handicaps were added after races:")
                    Dim first As Boolean = True
                    For Each Race As tblRacesRow In ProgRes.ProgressiveHcapsAddedAfter
                        If first Then
                            Msg.Append(" " & Race.Name)
                            first = False
                        Else
                            Msg.Append(", " & Race.Name)
                        End If
                    Next
                    Msg.AppendLine(".")
                Else
                    ' When no handicaps were added, the number of races to average over is
                    ' reported as the minimum number of good races needed.
                    Msg.AppendLine(String.Format("The minimum number of good races needed is {0:0}, so no progressive handicaps were added.", nudRacesToAverageOver.Value))
                End If
                Msg.AppendLine()
                Msg.AppendLine("Would you like to print the handicap history for the class?")
                If MessageBox.Show(Msg.ToString, Application.ProductName, MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    PrintPage(Documents.GetHcapHistoryDoc(Me.thisSeries.tblClassesRow, 0, State.ClubName, State.TopLeftPrintImage, State.TopRightPrintImage), MyState, True, Enum_DocType.HcapHistory, Me)
                End If
            End If 'If thisSeries.tblClassesRow.IsNHC Else
            ' Reached only when no exception was thrown on either path. On failure, ErrorMessage
            ' reports the error instead.
            MyBase.btnOK_Click(sender, e)
        Catch ex As Exception
            ErrorMessage("btnOK_Click", ex)
        Finally
            Cursor.Current = savedCursor
        End Try
    End Sub

    Private Sub thisSeries_ProgressiveHcapProgress(ByVal sender As System.Object, ByVal e As RENDALOR.TALTETO.BL.ProgressEventArgs) Handles thisSeries.ProgressiveHcapProgress
        ' The calculation runs on the UI thread, so DoEvents is needed for the progress bar to
        ' repaint between progress events.
        pbCalculating.Value = e.Progress
        Application.DoEvents()
    End Sub

End Class
