Imports RENDALOR.TALTETO.BL
Imports RENDALOR.UserControls

''' <summary>
''' Part 005: the controls the race officer and the administrator type into. Each test drives the
''' control through its own boxes (found by name) and reads back what it hands to the screen that
''' hosts it.
''' </summary>
Public Class UserControlsTests

    ''' <summary>
    ''' Find searches nested containers too and takes the first match; a missing name fails on the
    ''' (0) index and a wrong type fails in the DirectCast.
    ''' </summary>
    Private Shared Function Part(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return DirectCast(parent.Controls.Find(name, True)(0), T)
    End Function

    ' ------------------------------------------------------------------ WindControl

    <Fact>
    Public Sub WindControl_WindStringRoundTrips()
        Using wc As New WindControl()
            ' The wind string has three slash-separated parts; the third is the direction.
            wc.Wind = "5/12/90"
            Assert.Equal("5/12/90", wc.Wind)
            ' A direction is snapped to its compass point, and no direction reads back as "unk".
            wc.Wind = "8/15/200"
            ' A direction of 200 reads back as 180.
            Assert.Equal("8/15/180", wc.Wind)
            wc.Wind = "3/4/unk"
            Assert.Equal("3/4/unk", wc.Wind)
        End Using
    End Sub

    ' ------------------------------------------------------------------ RaceStatusControl

    <Fact>
    Public Sub RaceStatusControl_ValidatedStaysOffWhenValidationIsNotPermitted()
        Using rsc As New RaceStatusControl()
            ' In the order ResultsOfRaceForm sets them, for a user who is not the administrator.
            rsc.CanValidate = False
            rsc.RaceHasResults = True
            Assert.True(Part(Of RadioButton)(rsc, "rbProvisional").Enabled)
            Assert.False(Part(Of RadioButton)(rsc, "rbValidated").Enabled)
        End Using
    End Sub

    ' ------------------------------------------------------------------ ResultControl

    <Fact>
    Public Sub ResultControl_StopWatchEntryGivesFinishTimeFromStart()
        Dim start As New DateTime(2024, 6, 1, 14, 0, 0)
        Using rc As New ResultControl()
            rc.StartTime = start
            ' With the stopwatch on, the picker's hours, minutes and seconds are elapsed time
            ' since the start.
            rc.UseStopWatch = True
            ' Built with the OK status and a second argument of 0, so the entry counts as a
            ' finisher.
            rc.Status64 = RENDALORBase.MakeStatus64(RENDALORBase.ResultStatus.OK, 0)
            Dim picker = Part(Of RendalorDateTimePicker)(rc, "RendalorDateTimePicker1")
            Part(Of MaskedTextBox)(picker, "mtbHours").Text = "01"
            Part(Of MaskedTextBox)(picker, "mtbMinutes").Text = "02"
            ' Typing 01:02:03 gives a finish of 15:02:03 on the start's day.
            Part(Of MaskedTextBox)(picker, "mtbSeconds").Text = "03"

            Assert.Equal(start.Add(New TimeSpan(1, 2, 3)), rc.FinishTime)
            ' Entering the time leaves the status OK.
            Assert.Equal(RENDALORBase.ResultStatus.OK, RENDALORBase.ExtractStatus_Typed(rc.Status64))
        End Using
    End Sub

    <Fact>
    Public Sub ResultControl_PlaceEntryBecomesMinutesAfterStart_AndNonFinisherGetsStart()
        Dim start As New DateTime(2024, 6, 1, 14, 0, 0)
        Using rc As New ResultControl()
            rc.StartTime = start
            ' With the finish time hidden, the place number stands in for the finish.
            rc.ShowFinishTime = False
            rc.Status64 = RENDALORBase.MakeStatus64(RENDALORBase.ResultStatus.OK, 0)
            ' Place 3 gives 14:03, three minutes after the 14:00 start.
            Part(Of NumericUpDown)(rc, "nudPlace").Value = 3
            Assert.Equal(start.AddMinutes(3), rc.FinishTime)

            ' Changing the status to DNF sets the finish back to exactly 14:00.
            rc.Status64 = RENDALORBase.MakeStatus64(RENDALORBase.ResultStatus.DNF, 0)
            Assert.Equal(start, rc.FinishTime)
            Assert.Equal(RENDALORBase.ResultStatus.DNF, RENDALORBase.ExtractStatus_Typed(rc.Status64))
        End Using
    End Sub

    ' ------------------------------------------------------------------ RendalorDateTimePicker

    <Fact>
    Public Sub RendalorDateTimePicker_BeforeADateIsSetGivesTheDayTheCalendarShows()
        Using picker As New RendalorDateTimePicker()
            ' The control's result before any DateTime is set is compared with the inner
            ' calendar's SelectionStart.
            Dim shown As Date = Part(Of MonthCalendar)(picker, "Calendar").SelectionStart
            Assert.Equal(shown, picker.DateTime)
        End Using
    End Sub

    <Fact>
    Public Sub RendalorDateTimePicker_DayChangedWithTheKeyboardIsKeptAndRaisesDateChanged()
        Using picker As New RendalorDateTimePicker()
            ' The time of day, 14:05:30, must survive the day change.
            picker.DateTime = New DateTime(2024, 6, 1, 14, 5, 30)
            Dim changes As Integer = 0
            AddHandler picker.DateChanged, Sub(s, e) changes += 1

            ' The Right arrow pressed and released on the calendar, as Windows Forms hands it on.
            Dim cal = Part(Of MonthCalendar)(picker, "Calendar")
            ' OnKeyDown and OnKeyUp are Protected on Control, so they are called by reflection;
            ' both are sent, as a real key press gives both.
            GetType(Control).GetMethod("OnKeyDown", Any).Invoke(cal, {New KeyEventArgs(Keys.Right)})
            GetType(Control).GetMethod("OnKeyUp", Any).Invoke(cal, {New KeyEventArgs(Keys.Right)})

            ' One day forward, with the time of day kept.
            Assert.Equal(New DateTime(2024, 6, 2, 14, 5, 30), picker.DateTime)
            ' Exactly one DateChanged for the whole press, not one per key event.
            Assert.Equal(1, changes)
        End Using
    End Sub

    ' ------------------------------------------------------------------ BoatConfigControl

    <Fact>
    Public Sub BoatConfigControl_EditingAPartChangesConfigAndConfigTyped()
        Using bcc As New BoatConfigControl()
            ' Six slash-separated parts; the second is the engine part.
            bcc.Config = "Fin/OB/Sloop/Conventional/4/Cruiser"
            Dim changes As Integer = 0
            AddHandler bcc.ConfigChanged, Sub(s, e) changes += 1

            ' Choosing "IBF" in cbEngine replaces only the second part.
            Part(Of ComboBox)(bcc, "cbEngine").SelectedItem = "IBF"

            Assert.Equal("Fin/IBF/Sloop/Conventional/4/Cruiser", bcc.Config)
            Assert.Equal("IBF", bcc.Config_Typed.Engine)
            ' One edit raises exactly one ConfigChanged.
            Assert.Equal(1, changes)

            ' Config_Typed is live: a part set through it shows in the boxes and in Config.
            bcc.Config_Typed.Persons = 6
            Assert.Equal("Fin/IBF/Sloop/Conventional/6/Cruiser", bcc.Config)
            ' NumericUpDown.Value is a Decimal, hence 6D.
            Assert.Equal(6D, Part(Of NumericUpDown)(bcc, "nudPersons").Value)
            ' Category_Typed reads the sixth part, "Cruiser", as the enum member.
            Assert.Equal(RENDALORBase.BoatTypeCategory.Cruiser, bcc.Config_Typed.Category_Typed)
            ' The change made through Config_Typed raises one more ConfigChanged, making two.
            Assert.Equal(2, changes)
        End Using
    End Sub

    <Fact>
    Public Sub BoatConfigControl_BindingSeesChangesMadeThroughConfigTyped()
        ' A one-column, one-row table stands in for the boats table the control is bound to.
        Dim boats As New DataTable("tblBoats")
        boats.Columns.Add("Config", GetType(String))
        boats.Rows.Add("Fin/OB/Sloop/Conventional/4/Cruiser")
        Using f As New Form(), bcc As New BoatConfigControl()
            f.Controls.Add(bcc)
            Dim bs As New BindingSource(boats, Nothing)
            ' Formatting is enabled and the update mode is OnPropertyChanged, so each Config
            ' change is pushed to the row at once.
            bcc.DataBindings.Add(New Binding("Config", bs, "Config", True, DataSourceUpdateMode.OnPropertyChanged))
            ' Showing the form gives the control a binding context, so the binding reads the row.
            f.Show()
            Assert.Equal("Fin/OB/Sloop/Conventional/4/Cruiser", bcc.Config)

            bcc.Config_Typed.Keel = "Drop"
            ' EndEdit commits the pending edit to the DataTable, where the assertion reads it.
            bs.EndEdit()

            Assert.Equal("Drop/OB/Sloop/Conventional/4/Cruiser", CStr(boats.Rows(0)("Config")))
        End Using
    End Sub

    ' ------------------------------------------------------------------ RENDALORButton

    Private Class PaintableButton
        Inherits RENDALORButton
        ''' <summary>
        ''' Exposes the Protected OnPaint, with the given rectangle as the clip area.
        ''' </summary>
        Public Sub PaintArea(ByVal g As Graphics, ByVal area As Rectangle)
            OnPaint(New PaintEventArgs(g, area))
        End Sub
    End Class

    <Fact>
    Public Sub RENDALORButton_PartialRepaintDrawsTheArrowWhereTheButtonHasIt()
        Using btn As New PaintableButton() With {.Size = New Size(75, 23), .ArrowDirection = RENDALORButton.ArrowDir.Right,
                                                  .ArrowWeight = RENDALORButton.ArrowWt.Filled, .ArrowColour = Color.Red},
              bmp As New Bitmap(75, 23), g As Graphics = Graphics.FromImage(bmp)
            ' Only the right half is repainted (e.g. a tooltip moved off it); the arrow's tip is
            ' still 3 pixels in from the button's right edge.
            btn.PaintArea(g, New Rectangle(40, 0, 35, 23))
            ' Pixel (70, 11) lies on the middle row of the 23-pixel height, inside that area and
            ' near the arrow's tip.
            Assert.Equal(Color.Red.ToArgb(), bmp.GetPixel(70, 11).ToArgb())
        End Using
    End Sub

    ' ------------------------------------------------------------------ SelectSeriesControl

    <Fact>
    Public Sub SelectSeriesControl_ListsTheClubsSeriesUnderTheirClasses()
        Dim db As New HRRDB()
        Dim dinghies = db.tblClasses.AddtblClassesRow("D", "Dinghies", RENDALORBase.HcapTypes.RYA_PY, "", True, 0, 0)
        Dim cruisers = db.tblClasses.AddtblClassesRow("C", "Cruisers", RENDALORBase.HcapTypes.NHC, "", True, 0, 0)
        ' The Spring row is kept to tick it below and compare it with the selection.
        Dim spring = db.tblSeries.AddtblSeriesRow("Spring", dinghies, 0, "", "", 0, Now, True, 0, "", 0, 0)
        db.tblSeries.AddtblSeriesRow("Summer", dinghies, 0, "", "", 0, Now, True, 0, "", 0, 0)
        db.tblSeries.AddtblSeriesRow("Passage races", cruisers, 0, "", "", 0, Now, True, 0, "", 0, 0)

        Using ssc As New SelectSeriesControl()
            ' As SelectSeriesDialogue does: every class's series, with the preselected one ticked.
            For Each c As HRRDB.tblClassesRow In db.tblClasses.GetClasses(False)
                For Each s As HRRDB.tblSeriesRow In c.GetSeriesList()
                    ' The second argument is True only for Spring.
                    ssc.AddSeries(s, s Is spring)
                Next
            Next

            Dim tree = Part(Of TreeView)(ssc, "tvcMain")
            ' The tree's image list holds three images.
            Assert.Equal(3, tree.ImageList.Images.Count)
            ' Top-level nodes are keyed by class name, and each class's series names are sorted,
            ' so the order the nodes were added in does not matter.
            Dim listed = tree.Nodes.Cast(Of TreeNode)().
                ToDictionary(Function(n) n.Text, Function(n) n.Nodes.Cast(Of TreeNode)().Select(Function(x) x.Text).OrderBy(Function(x) x).ToArray())
            Assert.Equal(New String() {"Spring", "Summer"}, listed("Dinghies"))
            Assert.Equal(New String() {"Passage races"}, listed("Cruisers"))
            ' Only the preselected Spring series is in selectedSeries.
            Assert.Equal(New HRRDB.tblSeriesRow() {spring}, ssc.selectedSeries.ToArray())

            ' "Select all" ticks every series.
            Part(Of Button)(ssc, "btnChangeAll").PerformClick()
            ' After the click, all three series are selected.
            Assert.Equal(3, ssc.selectedSeries.Count)
        End Using
    End Sub

End Class
