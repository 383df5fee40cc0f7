Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase
Imports RENDALOR.TALTETO.UI

''' <summary>
''' The online and web-site screens through their own code: the Club Results
''' Service upload screen (expired account blocked; behind the check the worker uploads and the
''' officials get their e-mail), Make web site, the SailRacer upload form, a race's upload to RYA PY,
''' Send e-mails.
''' Each test runs the stand-in servers on free ports and points BL's settings at them; BL's
''' settings are shared by the whole process, so these tests run alone (no parallel collection).
''' </summary>
<CollectionDefinition("Online UI", DisableParallelization:=True)>
Public Class OnlineUICollection
End Class

<Collection("Online UI")>
Public Class OnlineUITests
    Inherits TempFolderTest

    Private Shared ReadOnly StateType As Type = UIAssembly.GetType("RENDALOR.TALTETO.UI.State")

    Private ReadOnly m_Servers As Global.Servers.StandInServers
    Private ReadOnly m_SavedSettings As New Dictionary(Of String, Object)
    Private ReadOnly m_SavedBLSettings As New Dictionary(Of String, Object)
    Private m_State As Object

    Public Sub New()
        MyBase.New("onlineui-")
        Directory.CreateDirectory(Path.Combine(m_Folder, "crs"))
        ' Both accounts expired (registered in 2024); a test's own call may give one a later expiry.
        File.WriteAllText(Path.Combine(m_Folder, "crs", "clubs.xml"),
            "<clubs><club key='8' name='Test Sailing Club' login='testclub' password='pw-8' registered='2024-02-01'>" &
            "<dataset key='80' name='Club racing'/></club></clubs>")
        Dim ports As New Dictionary(Of String, Integer)
        For Each name As String In {"crs", "info", "mail", "sailracer", "ryapy"}
            ports(name) = FreePort()
        Next
        m_Servers = New Global.Servers.StandInServers(m_Folder) With {.LogRequests = False}
        m_Servers.Start(ports)
        Dim settings = Global.RENDALOR.TALTETO.BL.My.MySettings.Default
        For Each name As String In {"CRS7_crs7", "RendalorEmailer", "SailRacerURL", "RYAPYURL"}
            m_SavedBLSettings(name) = settings.Item(name)
        Next
        settings.Item("CRS7_crs7") = String.Format("http://127.0.0.1:{0}/crs7.asmx", ports("crs"))
        settings.Item("RendalorEmailer") = String.Format("http://127.0.0.1:{0}/RendalorEmailer.asmx", ports("mail"))
        settings.Item("SailRacerURL") = String.Format("http://127.0.0.1:{0}/eventsites/tools/rendalor/", ports("sailracer"))
        settings.Item("RYAPYURL") = String.Format("http://127.0.0.1:{0}/pys_xml_interface.php", ports("ryapy"))
    End Sub

    Public Overrides Sub Dispose()
        For Each kv In m_SavedSettings
            StateType.GetProperty(kv.Key, Any).SetValue(Nothing, kv.Value)
        Next
        For Each kv In m_SavedBLSettings
            Global.RENDALOR.TALTETO.BL.My.MySettings.Default.Item(kv.Key) = kv.Value
        Next
        m_Servers.Dispose()
        MyBase.Dispose()
    End Sub

    ' ---- Helpers ---------------------------------------------------------------------------

    ''' <summary>The main window's State (UITestSupport.UseClub) holding the club's data, kept for the test.</summary>
    Private Sub UseClub(ByVal club As TestClub)
        m_State = UITestSupport.UseClub(club)
    End Sub

    ''' <summary>Sets one of State's shared settings for this test; the old value comes back afterwards.</summary>
    Private Sub SetSetting(ByVal name As String, ByVal value As Object)
        Dim p As PropertyInfo = StateType.GetProperty(name, Any)
        If Not m_SavedSettings.ContainsKey(name) Then m_SavedSettings(name) = p.GetValue(Nothing)
        p.SetValue(Nothing, value)
    End Sub

    ''' <summary>
    ''' Runs the action with every message box answered by closing it (so a Yes/No question is
    ''' not answered Yes), and pumps messages until Done holds, as the program's message loop
    ''' would. The forms' background workers report to this thread, as under Application.Run.
    ''' Returns the number of message boxes closed.
    ''' </summary>
    Private Shared Function WithMessageBoxesClosed(ByVal Action As Action, ByVal Done As Func(Of Boolean)) As Integer
        Dim closed As Integer = 0
        Dim saved As SynchronizationContext = SynchronizationContext.Current
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Try
            Using closer As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler closer.Tick, Sub()
                                            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                                If f.GetType().Name = "MessageBoxForm" Then
                                                    f.Close()
                                                    closed += 1
                                                End If
                                            Next
                                        End Sub
                closer.Start()
                Action()
                Dim until As Date = Date.Now.AddSeconds(60)
                Do Until Done() OrElse Date.Now > until
                    Application.DoEvents()
                    Thread.Sleep(20)
                Loop
                closer.Stop()
            End Using
            Assert.True(Done(), "The screen did not finish its work in time.")
        Finally
            SynchronizationContext.SetSynchronizationContext(saved)
        End Try
        Return closed
    End Function

    Private Function Outbox() As List(Of String)
        Dim folder As String = m_Servers.Emailer.OutboxFolder
        If Not Directory.Exists(folder) Then Return New List(Of String)
        Return Directory.GetFiles(folder, "*.eml").Select(Function(f) File.ReadAllText(f)).ToList()
    End Function

    ''' <summary>A club with a handicap series of two races and a Laser series of one, all sailed (provisional results).</summary>
    Private Shared Function ClubWithResults(ByRef summer As tblSeriesRow, ByRef lasers As tblSeriesRow) As TestClub
        Dim club As New TestClub()
        summer = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay, TestClub.RaceDay.AddDays(7))
        For Each race In TestClub.Races(summer)
            club.Finish(race, "1001", TimeSpan.FromMinutes(40))
            club.Finish(race, "1002", TimeSpan.FromMinutes(52))
        Next
        lasers = club.AddSeries(club.Lasers, "Evening", TestClub.RaceDay.AddHours(3))
        club.Finish(TestClub.Races(lasers)(0), "201", TimeSpan.FromMinutes(35))
        club.Finish(TestClub.Races(lasers)(0), "202", TimeSpan.FromMinutes(36))
        ' As the race officer leaves them once the finishes are in.
        For Each race In TestClub.Races(summer).Concat(TestClub.Races(lasers))
            race.Status_Typed = RaceStatus.Provisional
        Next
        Return club
    End Function

    ' ---- Club Results Service --------------------------------------------------------

    ''' <summary>
    ''' The account has expired (the stand-in's accounts expire on the day they were registered):
    ''' the upload screen says so, its Update server button is off, and even its handler uploads nothing.
    ''' </summary>
    <Fact>
    Public Sub CRSUpload_ExpiredAccount_IsBlocked()
        Dim summer As tblSeriesRow = Nothing, lasers As tblSeriesRow = Nothing
        UseClub(ClubWithResults(summer, lasers))
        Dim crs As CRSIF = DirectCast(Member(m_State, "MyCRS"), CRSIF)
        StateType.GetProperty("CRS_ClubKey", Any).SetValue(m_State, crs.LoginClub("testclub", "pw-8"))
        SetSetting("CRS_DSKey", 80)

        Using form As New CRS_SeriesForm(80)
            WithMessageBoxesClosed(Sub()
                                       form.Show()
                                       Handler(form, "btnBaselineMiddle_Click", EventArgs.Empty)
                                   End Sub, Function() True)
            Assert.Contains("expired", Ctl(Of Label)(form, "labHeader").Text)
            Assert.False(Ctl(Of Button)(form, "btnBaselineMiddle").Enabled)
        End Using
        Assert.Equal(0, crs.GetSeriesSummary(80).Tables("tblSeriesOnServer").Rows.Count)
    End Sub

    ''' <summary>
    ''' Behind the expiry check (the test extends the account): Update server uploads every series
    ''' through the screen's background worker, with their results, and the race officials get the
    ''' e-mail listing the series updated.
    ''' </summary>
    <Fact>
    Public Sub CRSUpload_UploadsTheSeriesAndMailsTheOfficials()
        m_Servers.ClubResults.SetExpiryDate(8, Date.Today.AddYears(1))
        Dim summer As tblSeriesRow = Nothing, lasers As tblSeriesRow = Nothing
        Dim club As TestClub = ClubWithResults(summer, lasers)
        UseClub(club)
        Dim crs As CRSIF = DirectCast(Member(m_State, "MyCRS"), CRSIF)
        StateType.GetProperty("CRS_ClubKey", Any).SetValue(m_State, crs.LoginClub("testclub", "pw-8"))
        SetSetting("CRS_DSKey", 80)
        SetSetting("CRS_LoginName", "testclub")
        SetSetting("CRS_Password", "pw-8")
        SetSetting("ClubName", "Test Sailing Club")
        SetSetting("EmailFromAddress", "results@testclub.org")
        SetSetting("EmailCopyAddresses", New List(Of String) From {"officer@testclub.org"})
        SetSetting("CRS_EmailPolicy", CRSEmailsToSend.None)

        Dim form As New CRS_SeriesForm(80)
        WithMessageBoxesClosed(Sub()
                                   form.Show()
                                   Assert.True(Ctl(Of Button)(form, "btnBaselineMiddle").Enabled)
                                   Assert.Equal(2, Ctl(Of DataGridView)(form, "dgSeries").Rows.Count)
                                   Ctl(Of CheckBox)(form, "chkCopyEmailsToOfficials").Checked = True
                                   Handler(form, "btnBaselineMiddle_Click", EventArgs.Empty)
                               End Sub, Function() form.IsDisposed)

        Dim onServer = crs.GetSeriesResultsDataSet(80, summer.SeriesKey).Tables("tblResults").Rows.Cast(Of DataRow)()
        Assert.Equal({"1001", "1001", "1002", "1002"}, onServer.Select(Function(r) CStr(r("Sail No"))).OrderBy(Function(s) s).ToArray())
        Dim summary As DataTable = crs.GetSeriesSummary(80).Tables("tblSeriesOnServer")
        Assert.Equal({"Evening", "Summer"}, summary.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("SeriesName"))).OrderBy(Function(n) n).ToArray())

        Dim mail As String = Assert.Single(Outbox())
        Assert.Contains("To: officer@testclub.org", mail)
        Assert.Contains("Summer", mail)
        Assert.Contains("Evening", mail)
    End Sub

    ' ---- Make web site ---------------------------------------------------------------

    ''' <summary>
    ''' Make web site writes into the chosen folder an index linking every series page, a page per
    ''' series and race, the stylesheet and the logo (copied, and named without its folder); the
    ''' preview page goes when the screen closes.
    ''' </summary>
    <Fact>
    Public Sub MakeWebSite_WritesTheWholeSite()
        Dim summer As tblSeriesRow = Nothing, lasers As tblSeriesRow = Nothing
        UseClub(ClubWithResults(summer, lasers))
        Dim site As String = Path.Combine(m_Folder, "site")
        Directory.CreateDirectory(site)
        Dim logo As String = Path.Combine(m_Folder, "art", "burgee.png")
        Directory.CreateDirectory(Path.GetDirectoryName(logo))
        Using bmp As New Bitmap(8, 8)
            bmp.Save(logo, Drawing.Imaging.ImageFormat.Png)
        End Using
        SetSetting("StaticWebSiteFolder", site)
        SetSetting("TopLeftPrintLogoPath", logo)
        SetSetting("ClubName", "Test Sailing Club")

        Dim form As New Web_MakeSiteForm()
        WithMessageBoxesClosed(Sub()
                                   form.Show()
                                   Assert.True(File.Exists(Path.Combine(site, "Dummy.htm")))
                                   Handler(form, "btnBaselineRight_Click", EventArgs.Empty)
                               End Sub, Function() form.IsDisposed)

        Dim index As String = File.ReadAllText(Path.Combine(site, "index.htm"))
        Assert.Contains("Test Sailing Club", index)
        Assert.Contains("src=""burgee.png""", index)
        For Each series In {summer, lasers}
            Assert.Contains(String.Format("href='S{0}.htm'", series.SeriesKey), index)
            Dim page As String = File.ReadAllText(Path.Combine(site, String.Format("S{0}.htm", series.SeriesKey)))
            Assert.Contains("RENDALORStyles.css", page)
            For Each race In TestClub.Races(series)
                Assert.Contains(String.Format("R{0}.htm", race.RaceKey), page)
                Assert.True(File.Exists(Path.Combine(site, String.Format("R{0}.htm", race.RaceKey))))
            Next
        Next
        Assert.Contains("1001", File.ReadAllText(Path.Combine(site, String.Format("S{0}.htm", summer.SeriesKey))))
        Assert.True(File.Exists(Path.Combine(site, "RENDALORStyles.css")))
        Assert.True(File.Exists(Path.Combine(site, "burgee.png")))
        Assert.False(File.Exists(Path.Combine(site, "Dummy.htm")))
    End Sub

    ''' <summary>With no site folder chosen yet the screen opens asking for one, and Make web site is off.</summary>
    <Fact>
    Public Sub MakeWebSite_WithoutFolder_AsksForOne()
        Dim summer As tblSeriesRow = Nothing, lasers As tblSeriesRow = Nothing
        UseClub(ClubWithResults(summer, lasers))
        SetSetting("StaticWebSiteFolder", String.Empty)

        Using form As New Web_MakeSiteForm()
            Dim boxes As Integer = WithMessageBoxesClosed(Sub() form.Show(), Function() True)
            Assert.Equal(0, boxes)
            Assert.False(form.IsDisposed)
            Assert.StartsWith("Click the button on the right", Ctl(Of TextBox)(form, "txtFolder").Text)
            Assert.False(Ctl(Of Button)(form, "btnBaselineRight").Enabled)
        End Using
    End Sub

    ''' <summary>A folder typed into the box, not browsed to, is where the site is made, as the preview shows.</summary>
    <Fact>
    Public Sub MakeWebSite_IntoATypedFolder_WritesThere()
        Dim summer As tblSeriesRow = Nothing, lasers As tblSeriesRow = Nothing
        UseClub(ClubWithResults(summer, lasers))
        Dim before As String = Path.Combine(m_Folder, "before")
        Dim typed As String = Path.Combine(m_Folder, "typed")
        Directory.CreateDirectory(before)
        Directory.CreateDirectory(typed)
        SetSetting("StaticWebSiteFolder", before)

        Dim form As New Web_MakeSiteForm()
        WithMessageBoxesClosed(Sub()
                                   form.Show()
                                   Ctl(Of TextBox)(form, "txtFolder").Text = typed
                                   Handler(form, "txtFolder_LostFocus", Nothing, EventArgs.Empty)
                                   Handler(form, "btnBaselineRight_Click", EventArgs.Empty)
                               End Sub, Function() form.IsDisposed)

        Assert.True(File.Exists(Path.Combine(typed, "index.htm")))
        Assert.False(File.Exists(Path.Combine(before, "index.htm")))
    End Sub

    ' ---- SailRacer --------------------------------------------------------------------

    ''' <summary>
    ''' The SailRacer screen lists the series with results; its Upload button writes the upload form
    ''' SRUpload.htm for the event chosen in Setup, posting to the SailRacer address of the settings,
    ''' with the series' results. (Opening it in a browser fails here: there is none.)
    ''' </summary>
    <Fact>
    Public Sub SailRacerUpload_WritesTheFormForTheChosenEvent()
        Dim summer As tblSeriesRow = Nothing, lasers As tblSeriesRow = Nothing
        UseClub(ClubWithResults(summer, lasers))
        Dim spring As New SailRacerEvent(501, "Spring Open", New Date(2024, 5, 4), "testclub")
        spring.AddClass("Handicap")
        spring.AddClass("Lasers")
        SetSetting("SailRacerEvent", spring)
        SetSetting("SailRacerLogin", "testclub")
        Dim written As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "SRUpload.htm")
        If File.Exists(written) Then File.Delete(written)

        Using form As New SR_UploadForm2()
            WithMessageBoxesClosed(Sub()
                                       form.Show()
                                       Dim grid As DataGridView = Ctl(Of DataGridView)(form, "dgvSeries")
                                       Assert.Equal({"Handicap", "Lasers"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).OrderBy(Function(c) c).ToArray())
                                       Assert.True(Ctl(Of CheckBox)(form, "chkUseKnownSailRacerEvent").Checked)
                                       Dim summerRow As Integer = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Tag Is summer).Index
                                       Dim e As New DataGridViewCellEventArgs(grid.Columns("colSR").Index, summerRow)
                                       form.GetType().GetMethod("dgvSeries_CellClick", Any).Invoke(form, {grid, e})
                                   End Sub, Function() True)
        End Using

        Dim html As String = File.ReadAllText(written)
        Assert.Contains("name=""eventid"" value=""501""", html)
        Assert.Contains("value=""Summer""", html)
        Assert.Contains("<option selected='selected'>Handicap</option>", html)
        Assert.Contains(Global.RENDALOR.TALTETO.BL.My.MySettings.Default.SailRacerURL, html)
        Assert.Contains("1001", html)
        Assert.Contains("1002", html)
    End Sub

    ' ---- RYA PY ------------------------------------------------------------------------

    ''' <summary>
    ''' Analyse handicaps, the race shown sent to RYA PY (as "Send all eligible races" sends each):
    ''' the race stays marked as uploaded, and only the other race is counted as still to send.
    ''' </summary>
    <Fact>
    Public Sub RyaPyUpload_MarksTheRaceUploaded()
        Dim summer As tblSeriesRow = Nothing, lasers As tblSeriesRow = Nothing
        Dim club As TestClub = ClubWithResults(summer, lasers)
        UseClub(club)
        SetSetting("RYAPY_ClubID", "C123")
        SetSetting("RYAPY_ClubPassword", "py-secret")
        Dim refs As New RefTables()
        refs.Populate()
        Using analysis As New RENDALOR.TALTETO.AnalyseHcaps.HcapAnalysis(club.Data, New List(Of tblSeriesRow) From {summer}, refs, 10, False, 1, False),
              form As New AnalyseHcapsReviewForm(HcapTypes.RYA_PY, analysis)
            form.Show()
            Assert.Equal(2, analysis.NumberOfEligibleRacesNotYetUploaded)
            Handler(form, "mssiRYAPY_Single_Click", EventArgs.Empty)
            Assert.Single(Directory.GetFiles(m_Servers.RyaPy.UploadFolder))
            ' The race row (saved with the file) is marked before anything reads the analysis again.
            Assert.True(TestClub.Races(summer)(0).UploadedToRYAPY)
            Assert.Equal(1, analysis.NumberOfEligibleRacesNotYetUploaded)
        End Using
    End Sub

    ' ---- E-mails -----------------------------------------------------------------------

    ''' <summary>
    ''' Send e-mails: ticking "Copy to officials" adds the officials' addresses to the list and
    ''' unticking takes only them out again; Send gives one mail per address in the list, from the
    ''' From address of Setup, the text as HTML.
    ''' </summary>
    <Fact>
    Public Sub SendEmails_GoToTheListedBoatsAndTheOfficials()
        UseClub(New TestClub())
        SetSetting("EmailFromAddress", "results@testclub.org")
        SetSetting("EmailCopyAddresses", New List(Of String) From {"officer@testclub.org", "bosun@testclub.org"})

        Using dlg As New SendEmailsDialogue(New List(Of String) From {"fast.laser@boats.org", "topsy@boats.org"}, "Prize giving")
            WithMessageBoxesClosed(Sub()
                                       dlg.Show()
                                       Dim toList As ListBox = Ctl(Of ListBox)(dlg, "lbTo")
                                       Dim copy As CheckBox = Ctl(Of CheckBox)(dlg, "chkCopyEmailToOfficials")
                                       Assert.Equal(2, toList.Items.Count)
                                       copy.Checked = True
                                       Assert.Equal(4, toList.Items.Count)
                                       copy.Checked = False
                                       Assert.Equal({"fast.laser@boats.org", "topsy@boats.org"}, toList.Items.Cast(Of Object).Select(Function(a) a.ToString()).ToArray())
                                       copy.Checked = True
                                       Ctl(Of RichTextBox)(dlg, "rtbBody").Text = "Prizes on Saturday." & vbLf & "All welcome."
                                       Handler(dlg, "btnOK_Click", EventArgs.Empty)
                                   End Sub, Function() True)
        End Using

        Dim mails As List(Of String) = Outbox()
        Assert.Equal(4, mails.Count)
        For Each address As String In {"fast.laser@boats.org", "topsy@boats.org", "officer@testclub.org", "bosun@testclub.org"}
            Assert.Contains(mails, Function(m) m.Contains("To: " & address))
        Next
        Assert.All(mails, Sub(m)
                              Assert.Contains("From: results@testclub.org", m)
                              Assert.Contains("Subject: Prize giving", m)
                              Assert.Contains("Prizes on Saturday.<br />All welcome.", m)
                          End Sub)
    End Sub

    ''' <summary>Without a From address in Setup the dialogue sends nothing and ends with Abort.</summary>
    <Fact>
    Public Sub SendEmails_WithoutFromAddress_Aborts()
        UseClub(New TestClub())
        SetSetting("EmailFromAddress", String.Empty)
        Using dlg As New SendEmailsDialogue(New List(Of String) From {"fast.laser@boats.org"}, "Prize giving")
            Dim boxes As Integer = WithMessageBoxesClosed(Sub() dlg.Show(), Function() True)
            Assert.Equal(1, boxes)
            Assert.Equal(DialogResult.Abort, dlg.DialogResult)
        End Using
        Assert.Empty(Outbox())
    End Sub

End Class
