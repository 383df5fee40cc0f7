' Stand-in servers (stubs/Servers): stand-in for the Club Results Service (crs7.asmx), written from the calls the
' program's CRS7.crs7 proxy makes; not the real service. It keeps clubs (login, password, result sets) in
' <data>/crs/clubs.xml and what a club uploads to a result set as sent: <data>/crs/ds<DSKey>/classes.xml and one
' series<SeriesKey>.xml per series (series, series results, races and results).
' Subscriptions: the stand-in sells none, so a club's account expires on the date the club was registered (at the
' latest yesterday) and the service refuses uploads from it, as the real one refuses an expired account. Only
' SetExpiryDate, which a test calls on the stand-in it hosts itself, gives an account a later expiry; no data file,
' setting or start option does.
Imports System.Xml.Linq

Public Class ClubResultsService
    Inherits SoapService

    Private ReadOnly _folder As String
    Private ReadOnly _clubsFile As String
    Private ReadOnly _lock As New Object
    Private ReadOnly _expiryGivenByTest As New Dictionary(Of Integer, Date)

    Public Sub New(dataFolder As String)
        _folder = Path.Combine(dataFolder, "crs")
        _clubsFile = Path.Combine(_folder, "clubs.xml")
    End Sub

    Public Overrides ReadOnly Property ServiceNamespace As String = "http://tempuri.org/"
    Public Overrides ReadOnly Property Name As String = "crs"

    ''' <summary>
    ''' For a test's own use on the stand-in it hosts: gives a club's account a new expiry date, held in memory only.
    ''' </summary>
    Public Sub SetExpiryDate(clubKey As Integer, expiry As Date)
        SyncLock _lock
            _expiryGivenByTest(clubKey) = expiry
        End SyncLock
    End Sub

    Public Overrides Function Invoke(operation As String, args As SoapArgs) As Object
        SyncLock _lock
            Select Case operation
                Case "TestConnection" : Return TestConnection()
                Case "LoginClub" : Return LoginClub(args.Text("LoginName"), args.Text("Passwd"))
                Case "LoginNameExists" : Return LoginNameExists(args.Text("LoginName"))
                Case "GetClubData" : Return GetClubData(args.Int("ClubKey"), args.Text("Passwd"))
                Case "GetExpiryDate" : Return GetExpiryDate(args.Int("ClubKey"))
                Case "GetSeriesSummary" : Return GetSeriesSummary(args.Int("DSKey"))
                Case "GetSeriesDetails" : Return GetSeriesDetails(args.Int("DSKey"))
                Case "GetSeriesResultsDataSet" : Return GetSeriesResultsDataSet(args.Int("DSKey"), args.Int("SeriesKey"))
                Case "DeleteSeries" : Return DeleteSeries(args.Int("ClubKey"), args.Text("Passwd"), args.Int("DSKey"), args.Int("SeriesKey"))
                Case "UpdateClasses" : Return UpdateClasses(args.Int("ClubKey"), args.Text("Passwd"), args.Int("DSKey"), args.DataSetArg("ds"))
                Case "UpdateSeries" : Return UpdateSeries(args.Int("ClubKey"), args.Text("Passwd"), args.Int("DSKey"), args.Int("SeriesKey"), args.DataSetArg("ds"))
                Case "IncrementEmailCount" : Return IncrementEmailCount(args.Int("ClubKey"), args.Text("Passwd"), args.Int("DSKey"), args.Int("NumberOfEmailsSent"))
                Case "NoteUpdate" : Return NoteUpdate(args.Int("ClubKey"), args.Text("Passwd"), args.Int("DSKey"), args.Text("FENNEZOVersion"))
                Case Else : Throw New SoapFaultException("The service has no operation " & operation, "soap:Client")
            End Select
        End SyncLock
    End Function

#Region "Operations"

    Private Function TestConnection() As String
        Try
            LoadClubs()
            Return "OK"
        Catch ex As Exception
            Return "The results database cannot be read: " & ex.Message
        End Try
    End Function

    ''' <summary>The club's key, 0 for an unknown login or a wrong password, -2 when the clubs cannot be read.</summary>
    Private Function LoginClub(loginName As String, passwd As String) As Integer
        Dim doc As XDocument
        Try
            doc = LoadClubs()
        Catch ex As Exception
            Return -2
        End Try
        Dim club As XElement = doc.Root.Elements("club").FirstOrDefault(
            Function(c) String.Equals(Attr(c, "login"), loginName, StringComparison.OrdinalIgnoreCase) AndAlso
                        String.Equals(Attr(c, "password"), passwd, StringComparison.Ordinal))
        If club Is Nothing Then Return 0
        club.SetAttributeValue("logins", AttrInt(club, "logins", 0) + 1)
        SaveClubs(doc)
        Return AttrInt(club, "key", 0)
    End Function

    Private Function LoginNameExists(loginName As String) As Boolean
        Return LoadClubs().Root.Elements("club").Any(Function(c) String.Equals(Attr(c, "login"), loginName, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>The club (table tblClubs, one row) and its result sets (tblDataSets).</summary>
    Private Function GetClubData(clubKey As Integer, passwd As String) As DataSet
        Dim club As XElement = FindClub(LoadClubs(), clubKey)
        If club Is Nothing OrElse Not String.Equals(Attr(club, "password"), passwd, StringComparison.Ordinal) Then
            Throw New SoapFaultException(String.Format("Club {0} is unknown or the password is wrong.", clubKey))
        End If

        Dim ds As New DataSet("ClubData")
        Dim clubs As DataTable = ds.Tables.Add("tblClubs")
        For Each c As String In {"Name", "LoginName", "Passwd", "AddressLine1", "AddressLine2", "City", "County", "PostCode",
                                 "Country", "Telephone", "Email", "ContactTitle", "ContactFirstName", "ContactLastName"}
            clubs.Columns.Add(c, GetType(String))
        Next
        clubs.Columns.Add("ClubKey", GetType(Integer))
        clubs.Columns.Add("ExpiryDate", GetType(Date))
        clubs.Columns.Add("MaxDataSets", GetType(Integer))
        clubs.Columns.Add("SuccessfulLogins", GetType(Integer))
        clubs.Columns.Add("StartAds", GetType(Date))
        clubs.Columns.Add("NoBoatPopup", GetType(Boolean))
        Dim row As DataRow = clubs.NewRow
        row("ClubKey") = clubKey
        row("Name") = Attr(club, "name")
        row("LoginName") = Attr(club, "login")
        row("Passwd") = Attr(club, "password")
        row("AddressLine1") = Attr(club, "addressline1")
        row("AddressLine2") = Attr(club, "addressline2")
        row("City") = Attr(club, "city")
        row("County") = Attr(club, "county")
        row("PostCode") = Attr(club, "postcode")
        row("Country") = Attr(club, "country")
        row("Telephone") = Attr(club, "telephone")
        row("Email") = Attr(club, "email")
        row("ContactTitle") = Attr(club, "contacttitle")
        row("ContactFirstName") = Attr(club, "contactfirstname")
        row("ContactLastName") = Attr(club, "contactlastname")
        row("ExpiryDate") = ExpiryOf(club)
        row("MaxDataSets") = AttrInt(club, "maxdatasets", 5)
        row("SuccessfulLogins") = AttrInt(club, "logins", 0)
        row("StartAds") = AttrDate(club, "registered")
        row("NoBoatPopup") = AttrBool(club, "noboatpopup")
        clubs.Rows.Add(row)

        Dim sets As DataTable = ds.Tables.Add("tblDataSets")
        sets.Columns.Add("DSKey", GetType(Integer))
        sets.Columns.Add("ClubKey", GetType(Integer))
        sets.Columns.Add("DSName", GetType(String))
        sets.Columns.Add("DSNotes", GetType(String))
        sets.Columns.Add("Hidden", GetType(Boolean))
        sets.Columns.Add("BannerURL", GetType(String))
        sets.Columns.Add("Deleted", GetType(Boolean))
        sets.Columns.Add("PagesRead", GetType(Integer))
        sets.Columns.Add("LastTimeUsed", GetType(Date))
        sets.Columns.Add("MarkProvisional", GetType(Boolean))
        sets.Columns.Add("CRSClientVersion", GetType(String))
        sets.Columns.Add("Locked", GetType(Boolean))
        sets.Columns.Add("FENNEZOVersion", GetType(String))
        sets.Columns.Add("StylesheetURL", GetType(String))
        sets.Columns.Add("PageFormat", GetType(Integer))
        sets.Columns.Add("EmailsSent", GetType(Integer))
        sets.Columns.Add("AllowAdverts", GetType(Boolean))
        For Each rs As XElement In club.Elements("dataset")
            Dim r As DataRow = sets.NewRow
            r("DSKey") = AttrInt(rs, "key", 0)
            r("ClubKey") = clubKey
            r("DSName") = Attr(rs, "name")
            r("DSNotes") = Attr(rs, "notes")
            r("Hidden") = AttrBool(rs, "hidden")
            r("BannerURL") = Attr(rs, "banner")
            r("Deleted") = AttrBool(rs, "deleted")
            r("PagesRead") = AttrInt(rs, "pagesread", 0)
            r("LastTimeUsed") = AttrDate(rs, "lastused")
            r("MarkProvisional") = AttrBool(rs, "markprovisional")
            r("CRSClientVersion") = Attr(rs, "clientversion")
            r("Locked") = AttrBool(rs, "locked")
            r("FENNEZOVersion") = Attr(rs, "version")
            r("StylesheetURL") = Attr(rs, "stylesheet")
            r("PageFormat") = AttrInt(rs, "pageformat", 0)
            r("EmailsSent") = AttrInt(rs, "emailssent", 0)
            r("AllowAdverts") = AttrBool(rs, "allowadverts")
            sets.Rows.Add(r)
        Next
        ds.AcceptChanges()
        Return ds
    End Function

    Private Function GetExpiryDate(clubKey As Integer) As Date
        Dim club As XElement = FindClub(LoadClubs(), clubKey)
        If club Is Nothing Then Throw New SoapFaultException(String.Format("There is no club {0}.", clubKey))
        Return ExpiryOf(club)
    End Function

    ''' <summary>One row per series held for the result set: key, class and series names, first race, last update.</summary>
    Private Function GetSeriesSummary(dsKey As Integer) As DataSet
        Dim ds As New DataSet("SeriesSummary")
        Dim t As DataTable = ds.Tables.Add("tblSeriesOnServer")
        t.Columns.Add("SeriesKey", GetType(Integer))
        t.Columns.Add("ClassName", GetType(String))
        t.Columns.Add("SeriesName", GetType(String))
        t.Columns.Add("FirstRace", GetType(Date))
        t.Columns.Add("LastUpdated", GetType(Date))
        Dim classes As DataSet = LoadClasses(dsKey)
        For Each kv As KeyValuePair(Of Integer, DataSet) In LoadAllSeries(dsKey)
            Dim s As DataRow = kv.Value.Tables("tblSeries").Rows(0)
            t.Rows.Add(kv.Key, ClassNameOf(classes, s("ClassKey")), s("SeriesName"), s("FirstRace"), s("LastUpdated"))
        Next
        ds.AcceptChanges()
        Return ds
    End Function

    ''' <summary>The result set's classes and the series rows of all its series.</summary>
    Private Function GetSeriesDetails(dsKey As Integer) As DataSet
        Dim ds As New DataSet("SeriesDetails")
        Dim classes As DataSet = LoadClasses(dsKey)
        If classes IsNot Nothing Then ds.Merge(classes.Tables("tblClasses"))
        For Each kv As KeyValuePair(Of Integer, DataSet) In LoadAllSeries(dsKey)
            ds.Merge(kv.Value.Tables("tblSeries"))
        Next
        ds.AcceptChanges()
        Return ds
    End Function

    ''' <summary>One series as uploaded (series, series results, races, results) with the result set's classes.</summary>
    Private Function GetSeriesResultsDataSet(dsKey As Integer, seriesKey As Integer) As DataSet
        Dim file As String = SeriesFile(dsKey, seriesKey)
        If Not IO.File.Exists(file) Then Throw New SoapFaultException(String.Format("Result set {0} has no series {1}.", dsKey, seriesKey))
        Dim stored As DataSet = ReadStored(file)
        Dim ds As New DataSet("RENDALORResults") With {.Namespace = ResultsNamespace}
        Dim classes As DataSet = LoadClasses(dsKey)
        Dim tables As New List(Of DataTable)
        If classes IsNot Nothing Then tables.Add(classes.Tables("tblClasses"))
        For Each name As String In {"tblSeries", "tblSeriesResults", "tblRaces", "tblResults"}
            If stored.Tables.Contains(name) Then tables.Add(stored.Tables(name))
        Next
        For Each t As DataTable In tables
            Dim copy As DataTable = t.Copy()
            copy.Namespace = ResultsNamespace
            ds.Tables.Add(copy)
        Next
        ds.AcceptChanges()
        ' Reading a result page counts as a page read.
        Dim doc As XDocument = LoadClubs()
        Dim rs As XElement = FindDataSet(doc, dsKey)
        If rs IsNot Nothing Then
            rs.SetAttributeValue("pagesread", AttrInt(rs, "pagesread", 0) + 1)
            SaveClubs(doc)
        End If
        Return ds
    End Function

    Public Const ResultsNamespace As String = "http://tempuri.org/RENDALORResults.xsd"

    ''' <summary>"" when the series is gone (or was never there), else why not.</summary>
    Private Function DeleteSeries(clubKey As Integer, passwd As String, dsKey As Integer, seriesKey As Integer) As String
        Dim doc As XDocument = LoadClubs()
        Dim refusal As String = CheckUpload(doc, clubKey, passwd, dsKey)
        If refusal.Length > 0 Then Return refusal
        Dim file As String = SeriesFile(dsKey, seriesKey)
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Touch(doc, dsKey)
        Return String.Empty
    End Function

    ''' <summary>Replaces the result set's table of classes with the one sent.</summary>
    Private Function UpdateClasses(clubKey As Integer, passwd As String, dsKey As Integer, ds As DataSet) As String
        Dim doc As XDocument = LoadClubs()
        Dim refusal As String = CheckUpload(doc, clubKey, passwd, dsKey)
        If refusal.Length > 0 Then Return refusal
        If ds Is Nothing OrElse Not ds.Tables.Contains("tblClasses") Then Return "No table of classes (tblClasses) was sent."
        For Each r As DataRow In ds.Tables("tblClasses").Rows
            If r.RowState <> DataRowState.Deleted AndAlso Not Equals(r("DSKey"), dsKey) Then
                Return String.Format("Class {0} is marked for result set {1}, not {2}.", r("ClassName"), r("DSKey"), dsKey)
            End If
        Next
        Directory.CreateDirectory(DataSetFolder(dsKey))
        ds.AcceptChanges()
        ds.WriteXml(ClassesFile(dsKey), XmlWriteMode.WriteSchema)
        Touch(doc, dsKey)
        Return String.Empty
    End Function

    ''' <summary>Stores the series as sent; a series already held under that key is replaced.</summary>
    Private Function UpdateSeries(clubKey As Integer, passwd As String, dsKey As Integer, seriesKey As Integer, ds As DataSet) As String
        Dim doc As XDocument = LoadClubs()
        Dim refusal As String = CheckUpload(doc, clubKey, passwd, dsKey)
        If refusal.Length > 0 Then Return refusal
        If ds Is Nothing OrElse Not ds.Tables.Contains("tblSeries") OrElse ds.Tables("tblSeries").Rows.Count <> 1 Then
            Return "The upload must hold exactly one series (tblSeries)."
        End If
        Dim s As DataRow = ds.Tables("tblSeries").Rows(0)
        If Not Equals(s("DSKey"), dsKey) Then Return String.Format("The series is marked for result set {0}, not {1}.", s("DSKey"), dsKey)
        For Each required As String In {"SeriesName", "ClassKey", "FirstRace", "LastUpdated"}
            If Not ds.Tables("tblSeries").Columns.Contains(required) OrElse IsDBNull(s(required)) Then
                Return String.Format("The series has no {0}.", required)
            End If
        Next
        Directory.CreateDirectory(DataSetFolder(dsKey))
        ds.AcceptChanges()
        ds.WriteXml(SeriesFile(dsKey, seriesKey), XmlWriteMode.WriteSchema)
        Touch(doc, dsKey)
        Return String.Empty
    End Function

    Private Function IncrementEmailCount(clubKey As Integer, passwd As String, dsKey As Integer, numberOfEmailsSent As Integer) As String
        Dim doc As XDocument = LoadClubs()
        Dim refusal As String = CheckClubAndSet(doc, clubKey, passwd, dsKey)
        If refusal.Length > 0 Then Return refusal
        Dim rs As XElement = FindDataSet(doc, dsKey)
        rs.SetAttributeValue("emailssent", AttrInt(rs, "emailssent", 0) + numberOfEmailsSent)
        SaveClubs(doc)
        Return String.Empty
    End Function

    ''' <summary>Records which version of the program last updated the result set.</summary>
    Private Function NoteUpdate(clubKey As Integer, passwd As String, dsKey As Integer, version As String) As String
        Dim doc As XDocument = LoadClubs()
        Dim refusal As String = CheckClubAndSet(doc, clubKey, passwd, dsKey)
        If refusal.Length > 0 Then Return refusal
        Dim rs As XElement = FindDataSet(doc, dsKey)
        rs.SetAttributeValue("version", version)
        rs.SetAttributeValue("lastused", XmlConvert.ToString(Date.Now, XmlDateTimeSerializationMode.Local))
        SaveClubs(doc)
        Return String.Format("Result set {0} updated by version {1}.", dsKey, version)
    End Function

#End Region

#Region "Checks"

    ''' <summary>"" when the club's login is right and the result set is one of its own, else why not.</summary>
    Private Function CheckClubAndSet(doc As XDocument, clubKey As Integer, passwd As String, dsKey As Integer) As String
        Dim club As XElement = FindClub(doc, clubKey)
        If club Is Nothing OrElse Not String.Equals(Attr(club, "password"), passwd, StringComparison.Ordinal) Then
            Return String.Format("Club {0} is unknown or the password is wrong.", clubKey)
        End If
        Dim rs As XElement = club.Elements("dataset").FirstOrDefault(Function(d) AttrInt(d, "key", 0) = dsKey)
        If rs Is Nothing OrElse AttrBool(rs, "deleted") Then Return String.Format("Result set {0} is not one of this club's.", dsKey)
        Return String.Empty
    End Function

    ''' <summary>As CheckClubAndSet, and the account must not have expired and the result set must not be locked.</summary>
    Private Function CheckUpload(doc As XDocument, clubKey As Integer, passwd As String, dsKey As Integer) As String
        Dim refusal As String = CheckClubAndSet(doc, clubKey, passwd, dsKey)
        If refusal.Length > 0 Then Return refusal
        Dim expiry As Date = ExpiryOf(FindClub(doc, clubKey))
        If expiry <= Date.Now Then Return String.Format("Account expired on {0:d MMM yyyy}.", expiry)
        If AttrBool(FindDataSet(doc, dsKey), "locked") Then Return String.Format("Result set {0} is locked.", dsKey)
        Return String.Empty
    End Function

    ''' <summary>
    ''' The end of the club's subscription: as none is sold here, the date it was registered, and at the latest
    ''' yesterday (a registration date in the future gives no subscription either); unless a test set one.
    ''' </summary>
    Private Function ExpiryOf(club As XElement) As Date
        Dim given As Date
        If _expiryGivenByTest.TryGetValue(AttrInt(club, "key", 0), given) Then Return given
        Dim registered As Date = AttrDate(club, "registered").Date
        Return If(registered < Date.Today, registered, Date.Today.AddDays(-1))
    End Function

#End Region

#Region "Data"

    Private Function LoadClubs() As XDocument
        Dim doc As XDocument = XDocument.Load(_clubsFile)
        If doc.Root Is Nothing OrElse doc.Root.Name.LocalName <> "clubs" Then Throw New InvalidDataException(_clubsFile & " has no <clubs> element.")
        Return doc
    End Function

    Private Sub SaveClubs(doc As XDocument)
        Dim temp As String = _clubsFile & ".new"
        doc.Save(temp)
        If File.Exists(_clubsFile) Then File.Delete(_clubsFile)
        File.Move(temp, _clubsFile)
    End Sub

    Private Shared Function FindClub(doc As XDocument, clubKey As Integer) As XElement
        Return doc.Root.Elements("club").FirstOrDefault(Function(c) AttrInt(c, "key", 0) = clubKey)
    End Function

    Private Shared Function FindDataSet(doc As XDocument, dsKey As Integer) As XElement
        Return doc.Root.Elements("club").Elements("dataset").FirstOrDefault(Function(d) AttrInt(d, "key", 0) = dsKey)
    End Function

    ''' <summary>Notes the time the result set was last changed.</summary>
    Private Sub Touch(doc As XDocument, dsKey As Integer)
        FindDataSet(doc, dsKey).SetAttributeValue("lastused", XmlConvert.ToString(Date.Now, XmlDateTimeSerializationMode.Local))
        SaveClubs(doc)
    End Sub

    Private Function DataSetFolder(dsKey As Integer) As String
        Return Path.Combine(_folder, "ds" & dsKey.ToString(Globalization.CultureInfo.InvariantCulture))
    End Function

    Private Function ClassesFile(dsKey As Integer) As String
        Return Path.Combine(DataSetFolder(dsKey), "classes.xml")
    End Function

    Private Function SeriesFile(dsKey As Integer, seriesKey As Integer) As String
        Return Path.Combine(DataSetFolder(dsKey), "series" & seriesKey.ToString(Globalization.CultureInfo.InvariantCulture) & ".xml")
    End Function

    Private Shared Function ReadStored(file As String) As DataSet
        Dim ds As New DataSet
        ds.ReadXml(file, XmlReadMode.ReadSchema)
        Return ds
    End Function

    Private Function LoadClasses(dsKey As Integer) As DataSet
        If Not File.Exists(ClassesFile(dsKey)) Then Return Nothing
        Dim ds As DataSet = ReadStored(ClassesFile(dsKey))
        Return If(ds.Tables.Contains("tblClasses"), ds, Nothing)
    End Function

    ''' <summary>Every series held for the result set, by the key it was uploaded under.</summary>
    Private Function LoadAllSeries(dsKey As Integer) As SortedDictionary(Of Integer, DataSet)
        Dim all As New SortedDictionary(Of Integer, DataSet)
        If Directory.Exists(DataSetFolder(dsKey)) Then
            For Each file As String In Directory.GetFiles(DataSetFolder(dsKey), "series*.xml")
                Dim key As Integer
                If Integer.TryParse(Path.GetFileNameWithoutExtension(file).Substring(6), Globalization.NumberStyles.AllowLeadingSign,
                                    Globalization.CultureInfo.InvariantCulture, key) Then
                    all(key) = ReadStored(file)
                End If
            Next
        End If
        Return all
    End Function

    Private Shared Function ClassNameOf(classes As DataSet, classKey As Object) As String
        If classes IsNot Nothing Then
            For Each r As DataRow In classes.Tables("tblClasses").Rows
                If Equals(r("ClassKey"), classKey) Then Return CStr(r("ClassName"))
            Next
        End If
        Return String.Empty
    End Function

    Friend Shared Function Attr(el As XElement, name As String) As String
        Dim a As XAttribute = el.Attribute(name)
        Return If(a Is Nothing, String.Empty, a.Value)
    End Function

    Friend Shared Function AttrInt(el As XElement, name As String, fallback As Integer) As Integer
        Dim a As XAttribute = el.Attribute(name)
        Return If(a Is Nothing OrElse a.Value.Trim.Length = 0, fallback, XmlConvert.ToInt32(a.Value.Trim))
    End Function

    Friend Shared Function AttrBool(el As XElement, name As String) As Boolean
        Dim a As XAttribute = el.Attribute(name)
        Return a IsNot Nothing AndAlso a.Value.Trim.Length > 0 AndAlso XmlConvert.ToBoolean(a.Value.Trim)
    End Function

    ''' <summary>An xs:dateTime or xs:date attribute; a missing one gives Date.MinValue.</summary>
    Friend Shared Function AttrDate(el As XElement, name As String) As Date
        Dim a As XAttribute = el.Attribute(name)
        If a Is Nothing OrElse a.Value.Trim.Length = 0 Then Return Date.MinValue
        Return XmlConvert.ToDateTime(a.Value.Trim, XmlDateTimeSerializationMode.Local)
    End Function

#End Region

End Class
