Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports RENDALOR.TALTETO.UI

''' <summary>
''' The Setup screen through the program's own code: the permission boxes on the Setup
''' screen decide which buttons a user who is not the administrator gets on the main window, the
''' default scoring edited there is kept as the data holds it, and the From address is only taken
''' with the check code the e-mailer sent to it.
''' The UI's classes and controls are Friend, so they are reached by reflection.
''' </summary>
Public Class SetupTests

    Private Const AnyMember As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static

    Private Shared Function GetMember(ByVal target As Object, ByVal name As String) As Object
        Dim t As Type = If(TypeOf target Is Type, DirectCast(target, Type), target.GetType())
        Dim obj As Object = If(TypeOf target Is Type, Nothing, target)
        Return t.GetProperty(name, AnyMember).GetValue(obj)
    End Function

    ''' <summary>The main window the program starts (My.Forms.MDIform) with its State, demonstration data open, no administrator.</summary>
    Private Shared Function MainWindow() As Form
        Dim forms As Object = GetMember(UIAssembly.GetType("RENDALOR.TALTETO.UI.My.MyProject"), "Forms")
        Dim mdi As Form = DirectCast(GetMember(forms, "MDIform"), Form)
        Dim stateType As Type = UIAssembly.GetType("RENDALOR.TALTETO.UI.State")
        Dim state As Object = stateType.GetConstructor(AnyMember, Nothing, {mdi.GetType()}, Nothing).Invoke({mdi})
        SetMember(mdi, "MyState", state)
        SetMember(state, "IsDemoData", True)
        SetMember(state, "AdminLoggedIn", False)
        Return mdi
    End Function

    ''' <summary>Opens the Setup screen, lets Change tick its boxes, and closes it with its Close button.</summary>
    Private Shared Sub UseSetupScreen(ByVal Change As Action(Of AdminSetupForm))
        Using setup As New AdminSetupForm()
            AnsweringDialogues(setup, Nothing, Sub()
                                                   setup.Show()
                                                   Change(setup)
                                                   Ctl(Of Button)(setup, "btnBaselineRight").PerformClick()
                                               End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub PermissionBoxes_DecideTheMainWindowButtonsOfOtherUsers()
        Dim mdi As Form = MainWindow()
        Dim setupMain As MethodInfo = mdi.GetType().GetMethod("SetupMDIForm", AnyMember)

        UseSetupScreen(Sub(f)
                           Ctl(Of CheckBox)(f, "chkAllowAnalysis").Checked = True
                           Ctl(Of CheckBox)(f, "chkAllowUploadCRS").Checked = False
                           Ctl(Of CheckBox)(f, "chkAllowUploadSailRacer").Checked = False
                       End Sub)
        setupMain.Invoke(mdi, Nothing)
        Assert.True(Ctl(Of Control)(mdi, "btnAnalyseHandicaps").Enabled)
        Assert.True(Ctl(Of Control)(mdi, "btnAnalyseTurnouts").Enabled)
        Assert.False(Ctl(Of Control)(mdi, "btnUploadToCRS").Enabled)
        Assert.False(Ctl(Of Control)(mdi, "btnUploadToSailracer").Enabled)
        Assert.False(Ctl(Of Control)(mdi, "btnAdminSetup").Enabled)

        UseSetupScreen(Sub(f)
                           Ctl(Of CheckBox)(f, "chkAllowAnalysis").Checked = False
                           Ctl(Of CheckBox)(f, "chkAllowUploadCRS").Checked = True
                       End Sub)
        setupMain.Invoke(mdi, Nothing)
        Assert.False(Ctl(Of Control)(mdi, "btnAnalyseHandicaps").Enabled)
        Assert.True(Ctl(Of Control)(mdi, "btnUploadToCRS").Enabled)
    End Sub

    ''' <summary>
    ''' Default scoring: the scoring system chosen is shown again when the screen reopens (and so is
    ''' not put back to the first one on closing); points typed as "2.5" are kept as 2500
    ''' thousandths; a score base chosen by its name is kept as its key.
    ''' </summary>
    <Fact>
    Public Sub DefaultScoring_EditsAreKeptAsTheDataHoldsThem()
        Dim mdi As Form = MainWindow()
        Dim state As Object = GetMember(mdi, "MyState")
        Dim stateType As Type = state.GetType()
        Dim db As RENDALOR.TALTETO.BL.HRRDB = DirectCast(GetMember(state, "MyHRRDB"), RENDALOR.TALTETO.BL.HRRDB)
        db.tblDefaultScoreBase.FillToRRSDefault()
        SetMember(stateType, "DefaultScoringSystem", RENDALOR.TALTETO.BL.RENDALORBase.ScoringSystem.P75)
        Dim first, second As DataRowView

        UseSetupScreen(Sub(f)
                           Assert.Equal(CInt(RENDALOR.TALTETO.BL.RENDALORBase.ScoringSystem.P75), Ctl(Of ComboBox)(f, "cmbScoring").SelectedValue)
                           Ctl(Of TabControl)(f, "tcSetup").SelectedTab = Ctl(Of TabPage)(f, "tpScoring")
                           Dim g As DataGridView = Ctl(Of DataGridView)(f, "dgvScoring")
                           first = DirectCast(g.Rows(0).DataBoundItem, DataRowView)
                           second = DirectCast(g.Rows(1).DataBoundItem, DataRowView)

                           g.CurrentCell = g.Rows(1).Cells("colMilliPointsToAdd")
                           g.BeginEdit(True)
                           g.EditingControl.Text = "2.5"
                           g.EndEdit()

                           g.CurrentCell = g.Rows(0).Cells("colScoreBase")
                           g.BeginEdit(True)
                           DirectCast(g.EditingControl, ComboBox).SelectedValue = CInt(RENDALOR.TALTETO.BL.RENDALORBase.ScoreBase.Competitors)
                           g.EndEdit()
                           Assert.Equal("Competitors", g.Rows(0).Cells("colScoreBase").FormattedValue)
                       End Sub)

        Assert.Equal(2500, CInt(second("MilliPointsToAdd")))
        Assert.Equal(CInt(RENDALOR.TALTETO.BL.RENDALORBase.ScoreBase.Competitors), CInt(first("ScoreBase")))
        Assert.Equal(RENDALOR.TALTETO.BL.RENDALORBase.ScoringSystem.P75, GetMember(stateType, "DefaultScoringSystem"))
    End Sub

    <Fact>
    Public Sub FromAddress_IsTakenOnlyWithTheMailedCode()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "setup-mail-" & Guid.NewGuid.ToString("N"))
        Dim port As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        port = DirectCast(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Using servers As New Global.Servers.StandInServers(folder) With {.LogRequests = False}
            servers.Start(New Dictionary(Of String, Integer) From {{"crs", 0}, {"info", 0}, {"mail", port}, {"sailracer", 0}, {"ryapy", 0}})
            Global.RENDALOR.TALTETO.BL.My.MySettings.Default.Item("RendalorEmailer") = String.Format("http://127.0.0.1:{0}/RendalorEmailer.asmx", port)

            Using dlg As New EditEmailFromAddressDialogue()
                Ctl(Of TextBox)(dlg, "txtEmailAddress1").Text = "results@harbour.test"
                Ctl(Of TextBox)(dlg, "txtEmailAddress2").Text = "results@harbour.test"
                ' "Get password via email" ends with a message box.
                AnsweringDialogues(dlg, Nothing, Sub()
                                                     dlg.Show()
                                                     Ctl(Of Button)(dlg, "btnGetPassword").PerformClick()
                                                 End Sub)

                Dim mails As String() = Directory.GetFiles(servers.Emailer.OutboxFolder, "*.eml")
                Assert.Single(mails)
                Dim mail As String = File.ReadAllText(mails(0))
                Assert.Contains("To: results@harbour.test", mail)
                Dim code As String = Regex.Match(mail, "<b>([A-Z0-9]+)</b>").Groups(1).Value
                Assert.NotEqual(String.Empty, code)

                Dim fromAddress As PropertyInfo = dlg.GetType().GetProperty("FromEmailAddress", AnyMember)
                Ctl(Of TextBox)(dlg, "txtPassword").Text = code.ToLower()
                Assert.Equal("results@harbour.test", fromAddress.GetValue(dlg))
                Ctl(Of TextBox)(dlg, "txtPassword").Text = "ABC123"
                Assert.Equal(String.Empty, fromAddress.GetValue(dlg))
            End Using
        End Using
    End Sub

End Class
