' Tests drive the Class register and Boat register through their own handlers and menu items, then
' check the club's data rows, the bound grids and the remembered settings afterwards. Each test
' builds a fresh TestClub and passes it to UseClub before any form is created. A handler that
' opens a modal dialogue does not return until that dialogue closes, so every ModalResponder
' answer has to be queued before the call that opens its dialogue. After the handlers run, each
' test that uses a responder checks its Unexpected list. That list catches message boxes that no
' step asked for and exceptions thrown inside an answer.
Imports System.ComponentModel
Imports System.Reflection
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase
Imports RENDALOR.TALTETO.UI

''' <summary>
''' The Class register (AdminClassesForm) and the Boat register (AdminBoatsForm with its
''' dialogues), driven through the forms' own handlers on a small club (TestClub). The main
''' window's State is built as the program builds it and given the club's data; dialogues the
''' handlers open are answered by a ModalResponder, as a user would answer them.
''' </summary>
Public Class RegistersTests

    ' ---- Class register ------------------------------------------------------------------

    <Fact>
    Public Sub NewClassCopyingBoats_TakesTheTickedClassHcapTypeAndBoats()
        Dim club As New TestClub()
        ' The club is put in use before the form is constructed, so the form and its bindings load
        ' this club and not one left over from an earlier test.
        UseClub(club)
        Using form As New AdminClassesForm(), answers As New ModalResponder()
            form.Show()
            ' The copy command works from the ticked class. Handicap is ticked here, so the new
            ' class must take Handicap's handicap type and boats.
            club.Handicap.Selected = True
            Handler(form, "msiNewCopy_Click", Member(form, "msiNewCopyBoats"), EventArgs.Empty)

            ' The new class is the one row that is neither of the two named classes. Single also
            ' fails the test if the copy produced no such row or more than one.
            Dim added As tblClassesRow = club.Data.tblClasses.Rows.Cast(Of tblClassesRow)().Single(Function(c) c IsNot club.Lasers AndAlso c IsNot club.Handicap)
            Assert.Equal(HcapTypes.RYA_PY, added.HcapType_Typed)
            ' The copied members are listed by sail number, so the expected order is fixed at 1001
            ' to 1004.
            Dim copied As List(Of tblBoatsRow) = added.GetBoatsInClass(tblBoatsDataTable.Enum_SortBoatsBy.SailNo)
            Assert.Equal({"1001", "1002", "1003", "1004"}, copied.Select(Function(b) b.SailText).ToArray())
            For Each boat As tblBoatsRow In copied
                ' Each boat's latest handicap in the new class, read at Date.MaxValue, must equal
                ' its latest in Handicap, to six decimal places.
                Assert.Equal(boat.GetHcapInClass(club.Handicap, Date.MaxValue, Nothing).Handicap, boat.GetHcapInClass(added, Date.MaxValue, Nothing).Handicap, 6)
            Next
            ' The unexpected items are joined into the failure message, so a failing run shows
            ' each stray box's text or the answer's exception.
            Assert.True(answers.Unexpected.Count = 0, String.Join(vbLf, answers.Unexpected))
        End Using
    End Sub

    ''' <summary>
    ''' The sort choice outlives the form: the first register is clicked to Flag and disposed, and a
    ''' second one must open already sorted by Flag.
    ''' </summary>
    <Fact>
    Public Sub SortByFlag_IsRestoredWhenTheRegisterOpensAgain()
        Dim club As New TestClub()
        UseClub(club)
        Using form As New AdminClassesForm()
            form.Show()
            DirectCast(Member(form, "msiSortByFlag"), ToolStripMenuItem).PerformClick()
        End Using
        Using form As New AdminClassesForm()
            form.Show()
            Assert.True(DirectCast(Member(form, "msiSortByFlag"), ToolStripMenuItem).Checked)
            Assert.Equal("Flag", DirectCast(Member(form, "bsClasses"), BindingSource).Sort)
            ' Sort by name is clicked last, so the remembered choice is Name again for any
            ' register opened after this test.
            DirectCast(Member(form, "msiSortByName"), ToolStripMenuItem).PerformClick()
        End Using
    End Sub

    ' ---- Boat register -------------------------------------------------------------------

    <Fact>
    Public Sub NewBoatOfAStandardType_JoinsAClassWithTheStandardHandicap()
        Dim club As New TestClub()
        UseClub(club)
        Using form As New AdminBoatsForm(), answers As New ModalResponder()
            form.Show()
            ' The new-boat handler makes the new boat the binding source's current row, which is
            ' read back from bsBoats.Current. A new boat starts with no handicap rows.
            Handler(form, "msiNew_Click", Member(form, "msiNewBoat"), EventArgs.Empty)
            Dim bsBoats As BindingSource = DirectCast(Member(form, "bsBoats"), BindingSource)
            Dim boat As tblBoatsRow = DirectCast(DirectCast(bsBoats.Current, DataRowView).Row, tblBoatsRow)
            Assert.Empty(boat.GettblHcapsRows())

            Dim txtType As TextBox = DirectCast(Member(form, "txtType"), TextBox)
            ' The type is typed in lower case. After validation the boat holds the standard type's
            ' own spelling, "Topper".
            txtType.Text = "topper"
            ' Validating and then Validated are raised in the order a focus change gives them. The
            ' CancelEventArgs is left uncancelled, so Validated follows as it would for a real
            ' edit.
            Raise(txtType, "Validating", New CancelEventArgs())
            Raise(txtType, "Validated", EventArgs.Empty)
            Assert.Equal("Topper", boat.Type)
            ' The standard type's configuration is stored with the boat.
            Assert.Equal(BoatTypeCategory.Dinghy, New BoatConfiguration(boat.Config).Category_Typed)

            ' A click in the member column of the Handicap row puts the boat in that class. It
            ' gets the standard handicap for its type, 1365.
            ClickClassCell(form, club.Handicap, "colMember")

            Dim hcap As tblHcapsRow = boat.GetHcapInClass(club.Handicap, Date.MaxValue, Nothing)
            Assert.NotNull(hcap)
            Assert.Equal(TestClub.PY(1365), hcap.Handicap, 6)
            ' The class grid now shows the boat as a member with that handicap.
            Dim dgv As DataGridView = DirectCast(Member(form, "dgvClasses"), DataGridView)
            ' The grid row is found by the class name in colName. Its member tick and its handicap
            ' text, "1365", are read straight from the cells.
            Dim gridRow As DataGridViewRow = dgv.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("colName").Value) = "Handicap")
            Assert.True(CBool(gridRow.Cells("colMember").Value))
            Assert.Equal("1365", CStr(gridRow.Cells("colHcap").Value))
            Assert.True(answers.Unexpected.Count = 0, String.Join(vbLf, answers.Unexpected))
        End Using
    End Sub

    <Fact>
    Public Sub NewHandicapFromAChosenDate_LeavesTheOldOneBeforeThatDate()
        Dim club As New TestClub()
        UseClub(club)
        Dim gipsy As tblBoatsRow = club.Boats("1003")
        ' The new handicap starts ten days ahead at 09:00. The checks at the end read the handicap
        ' one minute either side of that time.
        Dim validFrom As Date = Now.Date.AddDays(10).AddHours(9)
        Using form As New AdminBoatsForm(), answers As New ModalResponder()
            form.Show()
            GoToBoat(form, gipsy)
            ' Both answers are queued before the click. The date dialogue opens from inside the
            ' EditHcapDialogue answer, so it comes second and is answered by the nested ticker
            ' while the first answer is still running.
            answers.Expect(Of EditHcapDialogue)(
                Sub(dlg)
                    Dim dgv As DataGridView = DirectCast(Member(dlg, "dgvHcaps"), DataGridView)
                    ' The history starts with the boat's single handicap in the class.
                    Assert.Equal(1, dgv.Rows.Count)
                    ' New handicap, then its start date through GetDateTimeDialogue.
                    Handler(dlg, "dgvHcaps_CellClick", dgv, New DataGridViewCellEventArgs(dgv.Columns("colNewHcap").Index, 0))
                    ' The click on the new-handicap cell of row 0 adds a second row.
                    Assert.Equal(2, dgv.Rows.Count)
                    ' The current cell is moved to the clicked cell, as a real click would move
                    ' it, before the handler for that click runs.
                    dgv.CurrentCell = dgv.Rows(1).Cells("colValidDateTime")
                    ' This click opens GetDateTimeDialogue, which the second queued step answers
                    ' with validFrom.
                    Handler(dlg, "dgvHcaps_CellClick", dgv, New DataGridViewCellEventArgs(dgv.Columns("colValidDateTime").Index, 1))
                    ' The new value typed into the handicap cell, as the user types it.
                    dgv.CurrentCell = dgv.Rows(1).Cells("colHcap")
                    ' BeginEdit(True) opens the cell's editing control. EndEdit then commits the
                    ' replaced text to the cell, as the user's own typing would.
                    dgv.BeginEdit(True)
                    dgv.EditingControl.Text = "1150"
                    dgv.EndEdit()
                    DirectCast(Member(dlg, "btnOK"), Button).PerformClick()
                End Sub)
            answers.Expect(Of GetDateTimeDialogue)(
                Sub(dlg)
                    dlg.DateTime = validFrom
                    DirectCast(Member(dlg, "btnOK"), Button).PerformClick()
                End Sub)
            ' This call returns only after both dialogues have been answered and closed.
            ClickClassCell(form, club.Handicap, "colHcap")
            ' Pending reaching zero shows that both expected dialogues actually appeared.
            Assert.Equal(0, answers.Pending)
            Assert.True(answers.Unexpected.Count = 0, String.Join(vbLf, answers.Unexpected))
        End Using

        Dim hcaps As List(Of tblHcapsRow) = gipsy.GetHcapsForBoatInClass(club.Handicap, False)
        Assert.Equal(2, hcaps.Count)
        ' One minute before validFrom the old 1130 still applies, and one minute after it the new
        ' 1150 applies.
        Assert.Equal(TestClub.PY(1130), gipsy.GetHcapInClass(club.Handicap, validFrom.AddMinutes(-1), Nothing).Handicap, 6)
        Assert.Equal(TestClub.PY(1150), gipsy.GetHcapInClass(club.Handicap, validFrom.AddMinutes(1), Nothing).Handicap, 6)
    End Sub

    <Fact>
    Public Sub DeletingALaterHandicap_RemovesItsRowAndKeepsTheFirst()
        Dim club As New TestClub()
        Dim gipsy As tblBoatsRow = club.Boats("1003")
        ' A second Handicap row for 1003, dated now, is added before the club goes into use. The
        ' register therefore opens on a boat with two handicaps in the class.
        club.Data.tblHcaps.AddtblHcapsRow(gipsy, club.Handicap, TestClub.PY(1150), String.Empty, 1, Now, False, 0, False, 0, 0, 0, 0)
        UseClub(club)
        Using form As New AdminBoatsForm(), answers As New ModalResponder()
            form.Show()
            GoToBoat(form, gipsy)
            ' The history opened and closed once before.
            answers.Expect(Of EditHcapDialogue)(Sub(dlg) DirectCast(Member(dlg, "btnCancel"), Button).PerformClick())
            ClickClassCell(form, club.Handicap, "colHcap")
            answers.Expect(Of EditHcapDialogue)(
                Sub(dlg)
                    Dim dgv As DataGridView = DirectCast(Member(dlg, "dgvHcaps"), DataGridView)
                    ' The delete cell is clicked in row 1, the later handicap. The grid must drop
                    ' to one row before OK.
                    dgv.CurrentCell = dgv.Rows(1).Cells("colDelete")
                    Handler(dlg, "dgvHcaps_CellClick", dgv, New DataGridViewCellEventArgs(dgv.Columns("colDelete").Index, 1))
                    Assert.Equal(1, dgv.Rows.Count)
                    DirectCast(Member(dlg, "btnOK"), Button).PerformClick()
                End Sub)
            ClickClassCell(form, club.Handicap, "colHcap")
            Assert.Equal(0, answers.Pending)
            Assert.True(answers.Unexpected.Count = 0, String.Join(vbLf, answers.Unexpected))
        End Using
        ' Single fails if the deletion left both rows. The row that remains must be the original
        ' 1130.
        Assert.Equal(TestClub.PY(1130), gipsy.GetHcapsForBoatInClass(club.Handicap, False).Single().Handicap, 6)
    End Sub

    <Fact>
    Public Sub ResetToStandard_AfterMovingBetweenBoats_GivesTheCurrentBoatItsOwnTypesHandicap()
        Dim club As New TestClub()
        Dim sole As tblBoatsRow = club.Boats("1004")
        ' The Solo's handicap is moved off its standard value, so the reset has something to undo.
        sole.GetHcapInClass(club.Handicap, Date.MaxValue, Nothing).Handicap = TestClub.PY(1200)
        UseClub(club)
        Using form As New AdminBoatsForm(), answers As New ModalResponder()
            form.Show()
            ' The list passes through 1002 before reaching the Solo. The reset must then act on
            ' the boat now current, using the Solo's standard 1142, not the Topper's.
            GoToBoat(form, club.Boats("1002"))
            GoToBoat(form, sole)
            Handler(form, "msiResetHandicapsToStandard_Click", Member(form, "msiResetHandicapsToStandard"), EventArgs.Empty)
            Assert.True(answers.Unexpected.Count = 0, String.Join(vbLf, answers.Unexpected))
        End Using
        Assert.Equal(TestClub.PY(1142), sole.GetHcapInClass(club.Handicap, Date.MaxValue, Nothing).Handicap, 6)
    End Sub

    ''' <summary>
    ''' A crew typed into the configuration (one digit, the box's first edit) and followed by a
    ''' click on another boat in the list is kept for the boat it was typed for.
    ''' </summary>
    <Fact>
    Public Sub CrewTyped_ThenAnotherBoatClicked_IsKeptForItsBoat()
        Dim club As New TestClub()
        UseClub(club)
        Using form As New AdminBoatsForm(), answers As New ModalResponder()
            form.Show()
            GoToBoat(form, club.Boats("1001"))
            Dim nudPersons As NumericUpDown = Ctl(Of NumericUpDown)(Member(form, "BoatConfigControl1"), "nudPersons")
            ' Focus goes to the crew box and then to the list, the path a user's typing and click
            ' take. The edit is therefore left before the current boat changes.
            nudPersons.Focus()
            nudPersons.Text = "3"
            Dim lbIndex As ListBox = Ctl(Of ListBox)(form, "lbIndex")
            lbIndex.Focus()
            lbIndex.SelectedIndex += 1
            ' 1001 keeps the typed crew of 3. 1002, the boat moved to, stays at 0.
            Assert.Equal(3, New BoatConfiguration(club.Boats("1001").Config).Persons)
            Assert.Equal(0, New BoatConfiguration(club.Boats("1002").Config).Persons)
            Assert.True(answers.Unexpected.Count = 0, String.Join(vbLf, answers.Unexpected))
        End Using
    End Sub

    ''' <summary>
    ''' The All boats column choice opened on switches that hold Tandem and CheckedOut, then
    ''' confirmed as it stands: those two flags come back with the columns.
    ''' </summary>
    <Fact>
    Public Sub AllBoatsColumnChoice_KeepsTandemAndCheckedOut()
        ' Tandem and CheckedOut are mixed with two column flags. The dialogue's Switches property
        ' must return the whole set unchanged.
        Dim switches As SeriesSwitches = SeriesSwitches.Tandem Or SeriesSwitches.CheckedOut Or SeriesSwitches.ShowSailNumber Or SeriesSwitches.ShowBoatName
        Using dlg As New ChooseSettingsDialogue(switches)
            Assert.Equal(switches, dlg.Switches)
        End Using
    End Sub

    <Fact>
    Public Sub ImportingASpreadsheet_UpdatesExistingBoatsAndAddsNewOnes()
        Dim club As New TestClub()
        UseClub(club)
        ' A fresh name in the temp folder keeps parallel or repeated runs from meeting an old
        ' sheet.
        Dim sheet As String = IO.Path.Combine(IO.Path.GetTempPath(), String.Format("boats{0}.xlsx", Guid.NewGuid.ToString("N")))
        Dim xls As New FlexCel.XlsAdapter.XlsFile(True)
        xls.NewFile(1)
        ' A header row comes first, then one row for the existing boat 1002 and one row for the
        ' new boat 1005.
        Dim cells As String(,) = {
            {"Sail number", "Boat name", "Type", "Helm", "Class", "Handicap"},
            {"1002", "Topsy", "Topper", "New Helm", "Handicap", "1360"},
            {"1005", "Newbie", "Solo", "Ann", "Handicap", "1142"}}
        For r As Integer = 0 To cells.GetUpperBound(0)
            For c As Integer = 0 To cells.GetUpperBound(1)
                ' FlexCel numbers rows and columns from 1, so each zero-based array index is
                ' shifted by one.
                xls.SetCellValue(r + 1, c + 1, cells(r, c))
            Next
        Next
        xls.Save(sheet)

        ' The imported handicaps are given a start three days ahead at midnight.
        Dim validFrom As Date = Now.Date.AddDays(3)
        Using form As New AdminBoatsForm(), answers As New ModalResponder()
            form.Show()
            ' The steps are queued in the order the import opens its windows: the file dialogue,
            ' then a message box answered OK, then the start date.
            answers.Expect(Of ImportBoatsDialogue)(
                Sub(dlg)
                    DirectCast(Member(dlg, "txtFile"), TextBox).Text = sheet
                    DirectCast(Member(dlg, "btnOK"), Button).PerformClick()
                End Sub)
            answers.ExpectMessageBox(DialogResult.OK)
            answers.Expect(Of GetDateTimeDialogue)(
                Sub(dlg)
                    dlg.DateTime = validFrom
                    DirectCast(Member(dlg, "btnOK"), Button).PerformClick()
                End Sub)
            Handler(form, "msiImportBoats_Click", Member(form, "msiImportBoats"), EventArgs.Empty)
            Assert.Equal(0, answers.Pending)
            Assert.True(answers.Unexpected.Count = 0, String.Join(vbLf, answers.Unexpected))
        End Using
        IO.File.Delete(sheet)

        ' A second 1002 row would raise this count, so the check also shows that the existing boat
        ' was updated in place.
        Assert.Equal(9, club.Data.tblBoats.Rows.Count)
        Dim topsy As tblBoatsRow = club.Boats("1002")
        Assert.Equal("New Helm", topsy.Helm)
        ' The import keeps 1002's old 1365 before validFrom and applies the sheet's 1360 from then
        ' on.
        Assert.Equal(TestClub.PY(1365), topsy.GetHcapInClass(club.Handicap, validFrom.AddMinutes(-1), Nothing).Handicap, 6)
        Assert.Equal(TestClub.PY(1360), topsy.GetHcapInClass(club.Handicap, validFrom.AddMinutes(1), Nothing).Handicap, 6)
        Dim newbie As tblBoatsRow = club.Data.tblBoats.Rows.Cast(Of tblBoatsRow)().Single(Function(b) b.SailText = "1005")
        Assert.Equal("Ann", newbie.Helm)
        Assert.Equal("Solo", newbie.Type)
        ' The new boat has a single handicap, read at Date.MaxValue, taken from the sheet's
        ' Handicap column.
        Assert.Equal(TestClub.PY(1142), newbie.GetHcapInClass(club.Handicap, Date.MaxValue, Nothing).Handicap, 6)
    End Sub

    ''' <summary>A spreadsheet whose name ends in capitals (.XLSX), which the file dialogue offers, is imported too.</summary>
    <Fact>
    Public Sub ImportingASpreadsheetNamedInCapitals_AddsItsBoats()
        Dim club As New TestClub()
        UseClub(club)
        Dim sheet As String = IO.Path.Combine(IO.Path.GetTempPath(), String.Format("BOATS{0}.XLSX", Guid.NewGuid.ToString("N")))
        Dim xls As New FlexCel.XlsAdapter.XlsFile(True)
        xls.NewFile(1)
        ' With only sail number and name columns, no start date is asked for, so only the file
        ' dialogue and one message box are queued.
        xls.SetCellValue(1, 1, "Sail number") : xls.SetCellValue(1, 2, "Boat name")
        xls.SetCellValue(2, 1, "1005") : xls.SetCellValue(2, 2, "Newbie")
        xls.Save(sheet)

        Using form As New AdminBoatsForm(), answers As New ModalResponder()
            form.Show()
            answers.Expect(Of ImportBoatsDialogue)(
                Sub(dlg)
                    DirectCast(Member(dlg, "txtFile"), TextBox).Text = sheet
                    DirectCast(Member(dlg, "btnOK"), Button).PerformClick()
                End Sub)
            answers.ExpectMessageBox(DialogResult.OK)
            Handler(form, "msiImportBoats_Click", Member(form, "msiImportBoats"), EventArgs.Empty)
            Assert.Equal(0, answers.Pending)
        End Using
        IO.File.Delete(sheet)

        Assert.Equal("Newbie", club.Data.tblBoats.Rows.Cast(Of tblBoatsRow)().Single(Function(b) b.SailText = "1005").Name)
    End Sub

    ''' <summary>
    ''' Headers "Boat name" and "Boat type" both begin with the boat alias: the column map keeps the
    ''' first for Name, as the boat importer does, and maps the other headers after them.
    ''' </summary>
    <Fact>
    Public Sub SpreadsheetColumnMap_TwoHeadersOfOneAlias_KeepsTheFirst()
        Dim xls As New FlexCel.XlsAdapter.XlsFile(True)
        xls.NewFile(1)
        Dim headers As String() = {"Sail No", "Boat name", "Boat type", "Helm", "Handicap"}
        For c As Integer = 0 To headers.Length - 1
            xls.SetCellValue(1, c + 1, headers(c))
        Next

        ' GetColDictionary is shared, so it is invoked with Nothing as its target and the sheet as
        ' its only argument.
        Dim getColDictionary As MethodInfo = UIAssembly.GetType("RENDALOR.TALTETO.UI.Misc").GetMethod("GetColDictionary", Any)
        Dim cols As Specialized.OrderedDictionary = DirectCast(getColDictionary.Invoke(Nothing, {xls}), Specialized.OrderedDictionary)

        ' The keys follow header order, and the duplicate-alias header "Boat type" gets no entry.
        Assert.Equal({"SailText", "Name", "Helm", "Handicap"}, cols.Keys.Cast(Of String)().ToArray())
        ' The values are the sheet's 1-based column numbers. Column 3, "Boat type", is skipped.
        Assert.Equal({1, 2, 4, 5}, cols.Values.Cast(Of Integer)().ToArray())
    End Sub

    ' ---- Helpers ---------------------------------------------------------------------------

    ''' <summary>Raises a control's event the way Windows Forms does, so every handler runs.</summary>
    Private Shared Sub Raise(ByVal control As Control, ByVal eventName As String, ByVal e As EventArgs)
        ' The protected On method is looked up on Control. Invoke dispatches virtually, so an
        ' override in the actual control class runs, along with every handler attached to the
        ' event.
        Dim m As MethodInfo = GetType(Control).GetMethod("On" & eventName, BindingFlags.NonPublic Or BindingFlags.Instance)
        Try
            m.Invoke(control, {e})
        Catch ex As TargetInvocationException
            ' The reflection wrapper is removed, so the test sees the handler's own exception.
            Throw ex.InnerException
        End Try
    End Sub

    Private Shared Sub GoToBoat(ByVal form As AdminBoatsForm, ByVal boat As tblBoatsRow)
        Dim bsBoats As BindingSource = DirectCast(Member(form, "bsBoats"), BindingSource)
        ' Find returns the boat's index in the binding source. Moving Position makes it the
        ' current row, which the bound controls then show.
        bsBoats.Position = bsBoats.Find("BoatKey", boat.BoatKey)
    End Sub

    ''' <summary>A click on a cell of the class grid, in the row of the class.</summary>
    Private Shared Sub ClickClassCell(ByVal form As AdminBoatsForm, ByVal rowClass As tblClassesRow, ByVal column As String)
        Dim dgv As DataGridView = DirectCast(Member(form, "dgvClasses"), DataGridView)
        Dim gridRow As DataGridViewRow = dgv.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("colName").Value) = rowClass.Name)
        ' The current cell is set first, as a click would set it, so the handler finds the grid on
        ' the clicked cell.
        dgv.CurrentCell = gridRow.Cells(column)
        Handler(form, "dgvClasses_CellClick", dgv, New DataGridViewCellEventArgs(dgv.Columns(column).Index, gridRow.Index))
    End Sub

    ''' <summary>
    ''' Answers the modal dialogues a handler opens, in the order expected, from a timer that runs
    ''' inside the dialogue's own message loop. A message box nobody expected is noted and closed.
    ''' </summary>
    Private NotInheritable Class ModalResponder
        Implements IDisposable

        ''' <summary>
        ''' A timer does not tick again while its own Tick handler runs, so each answer that opens a
        ''' further dialogue gets a new timer to answer that one.
        ''' </summary>
        Private ReadOnly Tickers As New List(Of Timer)
        ''' <summary>
        ''' Each step pairs a test on a form with the answer for it. Only the step at the head of
        ''' the queue is ever tried, so dialogues must appear in the order they were queued.
        ''' </summary>
        Private ReadOnly Steps As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
        ''' <summary>
        ''' Holds the text of message boxes that no step matched, and each exception thrown by an
        ''' answer.
        ''' </summary>
        Public ReadOnly Unexpected As New List(Of String)

        Public Sub New()
            ' The first ticker starts at construction, so it is already running when a handler
            ' blocks in a modal loop.
            StartTicker()
        End Sub

        Private Function StartTicker() As Timer
            Dim ticker As New Timer With {.Interval = 100}
            AddHandler ticker.Tick, AddressOf Ticker_Tick
            Tickers.Add(ticker)
            ticker.Start()
            Return ticker
        End Function

        Public ReadOnly Property Pending As Integer
            Get
                Return Steps.Count
            End Get
        End Property

        ''' <summary>
        ''' The typed answer is wrapped with a type test. The step matches only a form of type T or
        ''' a subclass of T.
        ''' </summary>
        Public Sub Expect(Of T As Form)(ByVal answer As Action(Of T))
            Steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
                          Function(f) TypeOf f Is T, Sub(f) answer(DirectCast(f, T))))
        End Sub

        ''' <summary>
        ''' Setting DialogResult on the modal box closes it with that result.
        ''' </summary>
        Public Sub ExpectMessageBox(ByVal result As DialogResult)
            Steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
                          AddressOf IsMessageBox, Sub(f) f.DialogResult = result))
        End Sub

        Private Shared Function IsMessageBox(ByVal f As Form) As Boolean
            ' A message box is recognised only by its class name containing "MessageBox".
            Return f.GetType().FullName.Contains("MessageBox")
        End Function

        Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs)
            ' OpenForms is copied with ToList because answering a form closes it during the loop.
            ' Invisible and non-modal forms, such as the register itself, are skipped.
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If Not f.Visible OrElse Not f.Modal Then Continue For
                ' The step is dequeued before its answer runs, so the nested ticker sees the next
                ' step if the answer opens another dialogue.
                If Steps.Count > 0 AndAlso Steps.Peek().Key(f) Then
                    Dim answer As Action(Of Form) = Steps.Dequeue().Value
                    Dim nested As Timer = StartTicker()
                    Try
                        answer(f)
                    Catch ex As Exception
                        Unexpected.Add(String.Format("{0}: {1}", f.GetType().Name, ex))
                        f.DialogResult = DialogResult.Cancel
                    Finally
                        nested.Stop()
                    End Try
                    ' Each tick handles at most one form. A modal form that matches nothing and is
                    ' not a message box is left for a later tick.
                    Exit Sub
                End If
                If IsMessageBox(f) Then
                    Unexpected.Add(MessageText(f))
                    f.DialogResult = DialogResult.Cancel
                    Exit Sub
                End If
            Next
        End Sub

        Private Shared Function MessageText(ByVal f As Form) As String
            ' The result starts with the caption. Any longer string field on the box's form
            ' replaces it, so the message body usually wins.
            Dim longest As String = f.Text
            For Each fi As FieldInfo In f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
                If fi.FieldType Is GetType(String) Then
                    Dim s As String = CStr(fi.GetValue(f))
                    If s IsNot Nothing AndAlso s.Length > longest.Length Then longest = s
                End If
            Next
            Return longest
        End Function

        ''' <summary>
        ''' Each ticker is stopped and disposed, including nested ones that were already stopped
        ''' after their answer.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            For Each ticker As Timer In Tickers
                ticker.Stop()
                ticker.Dispose()
            Next
        End Sub
    End Class

End Class
