Imports System.IO
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase

''' <summary>
''' The stand-in servers (stubs/Servers) hosted in the test process on free ports, with the test's own data
''' folder: two clubs of the results service (both accounts expired, as the stand-in sells no subscription), the info
''' service's versions, one SailRacer organisation. BL's settings for the five addresses are pointed at them.
''' </summary>
Public Class StandInServersFixture
    Implements IDisposable

    Public ReadOnly Folder As String
    Public ReadOnly Servers As Global.Servers.StandInServers

    Public Sub New()
        Folder = Path.Combine(Path.GetTempPath(), "standins-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(Folder, "crs"))
        File.WriteAllText(Path.Combine(Folder, "crs", "clubs.xml"),
            "<clubs>" &
            "<club key='7' name='Lapsed Sailing Club' login='lapsed' password='pw-7' registered='2023-03-01'><dataset key='70' name='Old results'/></club>" &
            "<club key='8' name='Test Sailing Club' login='testclub' password='pw-8' registered='2024-02-01'>" &
            "<dataset key='80' name='Club racing'/><dataset key='81' name='Regatta'/></club>" &
            "</clubs>")
        Directory.CreateDirectory(Path.Combine(Folder, "info"))
        File.WriteAllText(Path.Combine(Folder, "info", "info.xml"),
            "<info><servicekey>YOUR_SERVICE_KEY</servicekey>" &
            "<program name='FENNEZOMk2' version='9.4' download='http://127.0.0.1:8732/downloads/setup-9.4.zip'/>" &
            "<ryapy ftp='ftp.py.example' login='py-login' password='py-pass'/>" &
            "<standardboattypes file='StandardBoatTypes.xml'/></info>")
        Directory.CreateDirectory(Path.Combine(Folder, "sailracer"))
        File.WriteAllText(Path.Combine(Folder, "sailracer", "events.xml"),
            "<sailracer><organisation login='testclub' password='sr-8'>" &
            "<event id='501' name='Spring Open' date='2024-05-04'><class>Handicap</class><class>Lasers</class></event>" &
            "</organisation></sailracer>")
        ' Free ports, so that stand-ins already running on their usual ports don't get in the way.
        Dim ports As New Dictionary(Of String, Integer)
        For Each name As String In {"crs", "info", "mail", "sailracer", "ryapy"}
            ports(name) = FreePort()
        Next
        Servers = New Global.Servers.StandInServers(Folder) With {.LogRequests = False}
        Servers.Start(ports)
        Dim settings = Global.RENDALOR.TALTETO.BL.My.MySettings.Default
        settings.Item("CRS7_crs7") = String.Format("http://127.0.0.1:{0}/crs7.asmx", ports("crs"))
        settings.Item("RendalorInfo") = String.Format("http://127.0.0.1:{0}/RendalorInfo.asmx", ports("info"))
        settings.Item("RendalorEmailer") = String.Format("http://127.0.0.1:{0}/RendalorEmailer.asmx", ports("mail"))
        settings.Item("SailRacerURL") = String.Format("http://127.0.0.1:{0}/eventsites/tools/rendalor/", ports("sailracer"))
        settings.Item("RYAPYURL") = String.Format("http://127.0.0.1:{0}/pys_xml_interface.php", ports("ryapy"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Servers.Dispose()
        Directory.Delete(Folder, True)
    End Sub
End Class

''' <summary>
''' The online services through BL's own interfaces (CRSIF, RENDALORInfoIF, RENDALORWebsiteEmailerIF,
''' EmailToOfficials, SailRacerIF, RYAPYdatabaseIF) against the stand-ins. The club is TestClub.
''' </summary>
Public Class OnlineServicesTests
    Implements IClassFixture(Of StandInServersFixture)

    Private ReadOnly Fixture As StandInServersFixture

    Public Sub New(fixture As StandInServersFixture)
        Me.Fixture = fixture
    End Sub

    ''' <summary>A club whose series has a handicap race: 1001 and 1002 finish, 1004 retires.</summary>
    Private Shared Function ClubWithOneRace(ByRef series As tblSeriesRow, ByRef race As tblRacesRow) As TestClub
        Dim club As New TestClub()
        series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay)
        race = TestClub.Races(series)(0)
        club.Finish(race, "1001", TimeSpan.FromSeconds(3600))
        club.Finish(race, "1002", TimeSpan.FromSeconds(4400))
        club.NotFinished(race, "1004", ResultStatus.RET)
        Return club
    End Function

    Private Shared Sub Upload(crs As CRSIF, series As tblSeriesRow, DSKey As Integer)
        Using results As ResultsOfSeries = series.GetSeriesResults(Date.MaxValue, False, False)
            crs.UpdateSeries(results, DSKey, CRSEmailsToSend.None, "Test Sailing Club", "results@club.example")
        End Using
    End Sub

    Private Shared Function SailNumbersOnServer(crs As CRSIF, DSKey As Integer, SeriesKey As Integer) As String()
        Dim onServer As DataSet = crs.GetSeriesResultsDataSet(DSKey, SeriesKey)
        Return onServer.Tables("tblResults").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Sail No"))).OrderBy(Function(s) s).ToArray()
    End Function

    ''' <summary>The account has expired: the club can log in, its expiry date is past and the upload is refused.</summary>
    <Fact>
    Public Sub ExpiredAccount_CannotUpload()
        Dim series As tblSeriesRow = Nothing, race As tblRacesRow = Nothing
        Dim club As TestClub = ClubWithOneRace(series, race)
        Using crs As New CRSIF(False)
            Assert.Equal("OK", crs.TestConnection())
            Assert.Equal(7, crs.LoginClub("lapsed", "pw-7"))
            Assert.True(crs.GetExpiryDate(7) < Date.Today)

            Dim refused = Assert.Throws(Of RendalorException)(Sub() Upload(crs, series, 70))
            Assert.Contains("Account expired", refused.Message)
        End Using
    End Sub

    ''' <summary>Behind the expiry check: the uploaded series is on the server with its results; a later upload replaces it.</summary>
    <Fact>
    Public Sub UploadedSeries_IsOnServer_AndLaterUpdateReplacesIt()
        Fixture.Servers.ClubResults.SetExpiryDate(8, Date.Today.AddYears(1))
        Dim series As tblSeriesRow = Nothing, race As tblRacesRow = Nothing
        Dim club As TestClub = ClubWithOneRace(series, race)
        Using crs As New CRSIF(False)
            Assert.Equal(8, crs.LoginClub("testclub", "pw-8"))
            Assert.True(crs.GetExpiryDate(8) > Date.Now)
            crs.UpdateClasses(club.Data, 80)
            Upload(crs, series, 80)
            Assert.Equal({"1001", "1002", "1004"}, SailNumbersOnServer(crs, 80, series.SeriesKey))

            club.Finish(race, "1003", TimeSpan.FromSeconds(3750))
            Upload(crs, series, 80)

            Assert.Equal({"1001", "1002", "1003", "1004"}, SailNumbersOnServer(crs, 80, series.SeriesKey))
            Dim summary As DataTable = crs.GetSeriesSummary(80).Tables("tblSeriesOnServer")
            Assert.Equal(1, summary.Rows.Count)
            Assert.Equal("Handicap", CStr(summary.Rows(0)("ClassName")))
        End Using
    End Sub

    ''' <summary>After the upload the combined table marks the series up to date; a series not uploaded is not on the server.</summary>
    <Fact>
    Public Sub CombinedSeriesTable_MarksUploadedSeriesUpToDate()
        Fixture.Servers.ClubResults.SetExpiryDate(8, Date.Today.AddYears(1))
        Dim uploaded As tblSeriesRow = Nothing, race As tblRacesRow = Nothing
        Dim club As TestClub = ClubWithOneRace(uploaded, race)
        Dim other As tblSeriesRow = club.AddSeries(club.Lasers, "Evening", TestClub.RaceDay.AddHours(4))
        club.Finish(TestClub.Races(other)(0), "201", TimeSpan.FromMinutes(40))
        Using crs As New CRSIF(False)
            crs.LoginClub("testclub", "pw-8")
            crs.UpdateClasses(club.Data, 81)
            ' The results are shown after entry, as the race officer sees them (this stamps the series' LastUpdated).
            uploaded.GetSeriesResults(Date.MaxValue, False, False).Dispose()
            Upload(crs, uploaded, 81)

            Dim combined = crs.GetCombinedSeriesTable(81, club.Data)

            Assert.Equal(CRSSeriesStatus.OnServerAndUpToDate, combined.FindBySeriesKey(uploaded.SeriesKey).SeriesStatus_Typed)
            Assert.Equal(CRSSeriesStatus.NotOnServer, combined.FindBySeriesKey(other.SeriesKey).SeriesStatus_Typed)
        End Using
    End Sub

    ''' <summary>The RYA PY upload of a race posts its finishers only.</summary>
    <Fact>
    Public Sub RyaPyUpload_PostsTheRacesFinishers()
        Dim series As tblSeriesRow = Nothing, race As tblRacesRow = Nothing
        Dim club As TestClub = ClubWithOneRace(series, race)

        Dim fileName As String
        Using py As New RYAPYdatabaseIF("Test Sailing Club", "C123", "py-secret")
            fileName = py.UploadRaceToRyaPySite(race, "RENDALOR")
        End Using

        Dim posted = XDocument.Load(Path.Combine(Fixture.Servers.RyaPy.UploadFolder, fileName))
        Assert.Equal("C123", posted.Root.Element("event").Element("clubid").Value)
        Dim sailNumbers = posted.Descendants("entry").Select(Function(e) e.Element("sailno").Value).OrderBy(Function(s) s).ToArray()
        Assert.Equal({"1001", "1002"}, sailNumbers)
    End Sub

    ''' <summary>The version check answers the info service's latest version, download address and RYA PY login.</summary>
    <Fact>
    Public Sub VersionCheck_AnswersTheServersVersion()
        Using info As New RENDALORInfoIF()
            Assert.Equal(9, info.MajorVersion(RENDALORInfoIF.Enum_RENDALORPrograms.FENNEZOMk2))
            Assert.Equal(4, info.MinorVersion(RENDALORInfoIF.Enum_RENDALORPrograms.FENNEZOMk2))
            Assert.Equal("http://127.0.0.1:8732/downloads/setup-9.4.zip", info.DownloadURL(RENDALORInfoIF.Enum_RENDALORPrograms.FENNEZOMk2))
            Assert.Equal("py-login", info.RYAPYLoginName)
        End Using
    End Sub

    ''' <summary>SailRacer lists the organisation's events with their classes; a wrong password gives "No events".</summary>
    <Fact>
    Public Sub SailRacer_ListsTheOrganisationsEvents()
        Dim events = SailRacerIF.GetEvents("testclub", "sr-8")
        Dim spring = Assert.Single(events)
        Assert.Equal(501, spring.EventID)
        Assert.Equal({"Handicap", "Lasers"}, spring.Classes)

        Assert.Equal("No events", Assert.Single(SailRacerIF.GetEvents("testclub", "wrong")).EventName)
    End Sub

End Class
