' Keeps one club's session with the online results service. LoginClub gets a club key and builds a
' local CRSDB holding that club. FillClubAndDataSetTables then copies the club details and its
' data sets from the server into it. Later calls find a data set there to get the club key and
' password they send back to the service. GetCombinedSeriesTable compares local series with the
' server's summary, and UpdateSeries and UpdateClasses upload results and classes, choosing keys
' by the flag fixed at construction.
Imports System.Collections.Generic
Imports System.Net.Mail

''' <summary>
''' Wraps the online results web service for one logged-in club. LoginClub must succeed before
''' the methods that read oCRSDB can work. The UseRENDALORSailIDs flag decides which local keys
''' are sent to the server as series and class keys.
''' </summary>
Public Class CRSIF
    Implements IDisposable

    Public Structure ClubSummary
        Public ClubName As String
        Public DStable As DataTable
    End Structure
    ''' <summary>
    ''' Service proxy, created in the constructor and released in Dispose; every server call goes
    ''' through it.
    ''' </summary>
    Private ReadOnly crsasmx As CRS7.crs7

    ''' <summary>
    ''' Stays Nothing until LoginClub gets a positive club key, and is set back to Nothing by any
    ''' failed login or by Dispose. Methods test it to tell whether a club is logged in.
    ''' </summary>
    Private oCRSDB As CRSDB
    ''' <summary>
    ''' Set once in the constructor. When True, series are matched and sent by SeryID and classes by
    ''' RacingClassID; otherwise SeriesKey and ClassKey are used.
    ''' </summary>
    Private ReadOnly _useRENDALORSailIDs As Boolean
#Region "IDisposeable methods"

    Public Sub Dispose() Implements IDisposable.Dispose

        Dispose(True)
        ' Take this object off the finalization queue with regard to finalization (to prevent finalization code for this object executing a second time).
        GC.SuppressFinalize(Me)

    End Sub

    ''' <summary>
    ''' Releases the proxy and the local database only when called from Dispose; with disposing
    ''' False nothing is done. Clearing oCRSDB makes later calls act as if no club were logged in.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (crsasmx IsNot Nothing) Then
                crsasmx.Dispose()
            End If
            If (oCRSDB IsNot Nothing) Then
                oCRSDB.Dispose()
                oCRSDB = Nothing
            End If
        End If
    End Sub

#End Region

    Sub New(ByVal UseRENDALORSailIDs As Boolean)
        crsasmx = New CRS7.crs7
        _useRENDALORSailIDs = UseRENDALORSailIDs
    End Sub
    ''' <summary>
    ''' A DBNull or any value that is not a Boolean gives False, so nullable server flags can be
    ''' copied without a null check.
    ''' </summary>
    Private Shared Function CastToBooleanEvenIfDBNull(ByVal x As Object) As Boolean
        If (Not x.GetType Is GetType(Boolean)) Then
            Return False
        Else
            Return CType(x, Boolean)
        End If
    End Function
    ''' <summary>
    ''' Same pattern for text: DBNull or any non-String value gives an empty string.
    ''' </summary>
    Private Shared Function CastToStringtEvenIfDBNull(ByVal x As Object) As String
        If (Not x.GetType Is GetType(String)) Then
            Return String.Empty
        Else
            Return CType(x, String)
        End If
    End Function


    ''' <summary>
    ''' Returns a message rather than throwing. On success this is the service's own reply; the two
    ''' fixed texts cover a missing login and a DSKey not among the club's data sets.
    ''' </summary>
    Public Function DeleteSeries(ByVal DSKey As Integer, ByVal SeriesKey As Integer) As String
        If (oCRSDB Is Nothing) OrElse (oCRSDB.tblDataSets.Rows.Count < 1) Then
            DeleteSeries = "Cannot delete class as the CRS database has not been initiated by a Login Club call."
        Else
            DeleteSeries = String.Format("Cannot find data set {0}", DSKey)
            ' Linear scan; the first data set with this key supplies the club key and password,
            ' and the loop stops there.
            For Each rowDS As CRSDB.tblDataSetsRow In oCRSDB.tblDataSets.Rows
                If rowDS.DSKey = DSKey Then
                    DeleteSeries = crsasmx.DeleteSeries(rowDS.ClubKey, rowDS.tblClubsRow.Passwd, DSKey, SeriesKey)
                    Exit For
                End If
            Next
        End If
    End Function

    Public Function DSKeyExists(ByVal DSKey As Integer) As Boolean
        DSKeyExists = False
        ' Checks that the table exists and has rows before the keyed lookup, so it answers False
        ' rather than failing when no data sets were loaded.
        If (oCRSDB IsNot Nothing) AndAlso oCRSDB.Tables.Contains("tblDataSets") AndAlso
           (oCRSDB.Tables("tblDataSets").Rows.Count >= 1) AndAlso
           (oCRSDB.tblDataSets.FindByDSKey(DSKey) IsNot Nothing) Then
            DSKeyExists = True
        End If
    End Function

    ''' <summary>
    ''' Passes straight through to the service; FillClubAndDataSetTables uses it to refresh the
    ''' local copy.
    ''' </summary>
    Public Function GetClubData(ByVal ClubKey As Integer, ByVal Passwd As String) As DataSet
        GetClubData = crsasmx.GetClubData(ClubKey, Passwd)
    End Function


    ''' <summary>
    ''' Builds one row per series from both sides. Local series that have results are added first as
    ''' NotOnServer. Each series in the server summary is then either matched to one of them and
    ''' given a server status, or added as NotOnLocal. Nothing is returned filled when no local data
    ''' is passed, no club is logged in, or the data set is not known locally.
    ''' </summary>
    Public Function GetCombinedSeriesTable(ByVal DSKey As Integer, ByVal thisHRRDB As HRRDB) As CRSTempTables.tblCombinedSeriesDataTable
        Using CTT As CRSTempTables = New CRSTempTables
            If (thisHRRDB IsNot Nothing) AndAlso (oCRSDB IsNot Nothing) AndAlso
            (oCRSDB.tblDataSets.FindByDSKey(DSKey) IsNot Nothing) Then
                For Each rowS As HRRDB.tblSeriesRow In thisHRRDB.tblSeries.GetAllSeries(False, True)
                    If rowS.HasResults(True) Then 'Series Din't include the last race
                        Dim rowCS As CRSTempTables.tblCombinedSeriesRow = CTT.tblCombinedSeries.NewtblCombinedSeriesRow
                        rowCS.SeriesKey = rowS.SeriesKey
                        ' A local series with no SeryID is stored as 0, so when series are matched
                        ' by SeryID it can only pair with a server key of 0.
                        If IsDBNull(rowS("SeryID")) Then
                            rowCS.SeryID = 0
                        Else
                            rowCS.SeryID = rowS.SeryID
                        End If
                        rowCS.ClassName = rowS.tblClassesRow.Name
                        rowCS.SeriesName = rowS.Name
                        rowCS.FirstRace = rowS.FirstRaceStart(False)
                        rowCS.SeriesStatus_Typed = RENDALORBase.CRSSeriesStatus.NotOnServer
                        rowCS.LastServerUpdate = DateTime.MinValue
                        rowCS.LastLocalUpdate = rowS.LastUpdated
                        rowCS.EmailKey = 0

                        CTT.tblCombinedSeries.Rows.Add(rowCS)
                    End If
                Next

                ' The server's summary for this data set; if it is Nothing or lacks the expected
                ' table, the local rows keep NotOnServer.
                Using dsCRS As DataSet = crsasmx.GetSeriesSummary(DSKey)

                    If dsCRS IsNot Nothing Then
                        If dsCRS.Tables.Contains("tblSeriesOnServer") Then
                            For Each rowCRS As DataRow In dsCRS.Tables("tblSeriesOnServer").Rows
                                Dim SeriesKey As Integer = CType(rowCRS("SeriesKey"), Integer)
                                ' Server rows are matched to local rows by SeriesKey, or by
                                ' SeryID when sail IDs are used. A server series with no local
                                ' match is added as NotOnLocal.
                                If FindCombinedRow(CTT.tblCombinedSeries, SeriesKey) Is Nothing Then
                                    Dim rowCS As CRSTempTables.tblCombinedSeriesRow = CTT.tblCombinedSeries.NewtblCombinedSeriesRow
                                    rowCS.SeriesKey = SeriesKey
                                    ' A server-only row gets the server key in both key columns,
                                    ' so FindCombinedRow finds it whichever key the flag selects.
                                    rowCS.SeryID = SeriesKey
                                    rowCS.ClassName = CType(rowCRS("ClassName"), String)
                                    rowCS.SeriesName = CType(rowCRS("SeriesName"), String)
                                    rowCS.FirstRace = CType(rowCRS("FirstRace"), Date)
                                    rowCS.SeriesStatus_Typed = RENDALORBase.CRSSeriesStatus.NotOnLocal
                                    rowCS.LastServerUpdate = CType(rowCRS("LastUpdated"), Date)
                                    rowCS.LastLocalUpdate = Date.MinValue
                                    rowCS.EmailKey = 0
                                    CTT.tblCombinedSeries.Rows.Add(rowCS)
                                Else
                                    Dim rowComb As CRSTempTables.tblCombinedSeriesRow = FindCombinedRow(CTT.tblCombinedSeries, SeriesKey)
                                    ' A matched row starts as out of date and is raised to up to
                                    ' date only by the checks below.
                                    rowComb.SeriesStatus_Typed = RENDALORBase.CRSSeriesStatus.OnServerButOutOfDate
                                    rowComb.LastServerUpdate = CType(rowCRS("LastUpdated"), Date)
                                    'TL;DR: Times don't register well as the same at CRS. Can be up to a second different
                                    ' when exactly the same data.
                                    If (rowComb.LastServerUpdate.AddSeconds(1) >= rowComb.LastLocalUpdate) Then
                                        'The local version is older
                                        If (String.Compare(rowComb.ClassName, CType(rowCRS("ClassName"), String), False) = 0) AndAlso
                                    (String.Compare(rowComb.SeriesName, CType(rowCRS("SeriesName"), String), False) = 0) Then
                                            ' Class and series names must also match exactly, case
                                            ' included, since the comparison is not
                                            ' case-insensitive.
                                            rowComb.SeriesStatus_Typed = RENDALORBase.CRSSeriesStatus.OnServerAndUpToDate
                                        End If

                                    End If

                                End If

                            Next
                        End If
                    End If

                End Using

            End If
            Return CTT.tblCombinedSeries
        End Using
    End Function

    ''' <summary>
    ''' Without the flag this is a keyed lookup on SeriesKey; with it, a linear scan on SeryID that
    ''' returns the first match or Nothing.
    ''' </summary>
    Private Function FindCombinedRow(ByVal tbl As CRSTempTables.tblCombinedSeriesDataTable, ByVal ServerKey As Integer) As CRSTempTables.tblCombinedSeriesRow
        If Not _useRENDALORSailIDs Then
            Return tbl.FindBySeriesKey(ServerKey)
        End If
        For Each row As CRSTempTables.tblCombinedSeriesRow In tbl.Rows
            If row.SeryID = ServerKey Then
                Return row
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Pass-through to the service for the given club.
    ''' </summary>
    Public Function GetExpiryDate(ByVal ClubKey As Integer) As Date
        GetExpiryDate = crsasmx.GetExpiryDate(ClubKey)
    End Function


    ''' <summary>
    ''' Pass-through; the service supplies the whole DataSet.
    ''' </summary>
    Public Function GetSeriesDetails(ByVal DSKey As Integer) As DataSet
        GetSeriesDetails = crsasmx.GetSeriesDetails(DSKey)
    End Function 'GetSeriesDetails


    Public Function GetSeriesResultsDataSet(ByVal DSKey As Integer, ByVal SeriesKey As Integer) As DataSet
        GetSeriesResultsDataSet = crsasmx.GetSeriesResultsDataSet(DSKey, SeriesKey)
    End Function

    ''' <summary>
    ''' Same call GetCombinedSeriesTable makes, exposed for callers that want the raw summary.
    ''' </summary>
    Public Function GetSeriesSummary(ByVal DSKey As Integer) As DataSet
        GetSeriesSummary = crsasmx.GetSeriesSummary(DSKey)
    End Function

    ''' <summary>
    ''' Returns the service's value: positive is the club key, 0 a rejected name or password, and
    ''' any other value the service's error. A WebException gives -1 and any other exception 0, so
    ''' callers can tell a network failure from a bad login.
    ''' </summary>
    Public Function LoginClub(ByVal LoginName As String, ByVal Passwd As String) As Integer
        Try
            Dim iReturn As Integer = crsasmx.LoginClub(LoginName, Passwd)

            If (iReturn = 0) Then
                'Invalid user name/password
                oCRSDB = Nothing
            ElseIf (iReturn > 0) Then
                ' Starts a fresh local database holding only this club.
                oCRSDB = New CRSDB
                Dim rowClub As CRSDB.tblClubsRow = oCRSDB.tblClubs.NewtblClubsRow
                rowClub.ClubKey = iReturn
                rowClub.LoginName = LoginName
                rowClub.Passwd = Passwd
                ' These starting values are replaced by FillClubAndDataSetTables when the server
                ' returns exactly one club row.
                rowClub.ExpiryDate = New Date(3000, 1, 1)
                rowClub.MaxDataSets = 5
                rowClub.SuccessfulLogins = 0
                rowClub.StartAds = New Date(2000, 1, 1)
                oCRSDB.tblClubs.Rows.Add(rowClub)
                ' Needs the club row added above, because FillClubAndDataSetTables works only when
                ' exactly one club row exists.
                FillClubAndDataSetTables()
            Else
                'whatever the value of iReturn, it's the error from the crs code.
                oCRSDB = Nothing
            End If
            LoginClub = iReturn
        Catch wex As System.Net.WebException
            oCRSDB = Nothing
            Return -1
        Catch ex As Exception
            oCRSDB = Nothing
            Return 0
        End Try
    End Function

    Public Function LoginNameExists(ByVal LoginName As String) As Boolean
        LoginNameExists = crsasmx.LoginNameExists(LoginName)
    End Function

    Public Function TestConnection() As String
        TestConnection = crsasmx.TestConnection()
    End Function

    ''' <summary>
    ''' Replaces one series on the server and gathers the messages about it. The series is deleted
    ''' first; if that reports an error an exception is thrown and nothing is gathered or uploaded.
    ''' Emails and tweets are collected per boat according to theseEmails, then the series results
    ''' are uploaded. An unknown DSKey returns an empty list without calling the server.
    ''' </summary>
    Public Function UpdateSeries(ByVal oResultsOfSeries As ResultsOfSeries, ByVal DSKey As Integer,
                                 ByVal theseEmails As RENDALORBase.CRSEmailsToSend,
                                 ByVal ClubName As String,
                                 ByVal FromAddress As String) As MessageList

        Dim thisML As New MessageList
        Dim rowDS As CRSDB.tblDataSetsRow = oCRSDB.tblDataSets.FindByDSKey(DSKey)
        If rowDS IsNot Nothing Then
            ' The same key is used for the delete and the upload, so both act on the same server
            ' series.
            Dim SeriesKey As Integer = oResultsOfSeries.Series.SeriesKey
            If _useRENDALORSailIDs Then
                SeriesKey = oResultsOfSeries.Series.SeryID
            End If
            Dim strResult As String = crsasmx.DeleteSeries(rowDS.ClubKey, rowDS.tblClubsRow.Passwd, DSKey, SeriesKey)
            ' Any non-empty reply from the service is treated as a failure.
            If (String.Compare(strResult, String.Empty, False) <> 0) Then
                Throw New RendalorException(String.Format("Failed to delete series - {0}", strResult))
            End If
            'Add the emails to the list:
            For Each roe As ResultsForOneBoatInOneSeries In oResultsOfSeries.ResultsByBoat
                ' The setting picks which boats get messages: with BoatsInLastRace only those in
                ' the last race, with BoatsInClass every boat, and with None nothing, though the
                ' upload below still happens.
                Select Case theseEmails
                    Case RENDALORBase.CRSEmailsToSend.BoatsInLastRace
                        If roe.TookPartInLastRace Then
                            ' Messages are only built and returned here; the caller decides what
                            ' to do with the list.
                            Dim oEmail As MailMessage = roe.GetResultEmailMessage(ClubName, DSKey, FromAddress)
                            If oEmail IsNot Nothing Then
                                thisML.Emails.Add(oEmail)
                            End If
                            Dim aTweets As List(Of String) = roe.GetResultTweets(ClubName, DSKey)
                            If aTweets.Count > 0 Then
                                For Each sTweet As String In aTweets
                                    thisML.Tweets.Add(sTweet)
                                Next
                            End If
                        End If
                    Case RENDALORBase.CRSEmailsToSend.BoatsInSeries
                        If roe.TookPartInSeries Then
                            Dim oEmail As MailMessage = roe.GetResultEmailMessage(ClubName, DSKey, FromAddress)
                            If oEmail IsNot Nothing Then
                                thisML.Emails.Add(oEmail)
                            End If
                        End If
                        Dim aTweets As List(Of String) = roe.GetResultTweets(ClubName, DSKey)
                        If aTweets.Count > 0 Then
                            For Each sTweet As String In aTweets
                                thisML.Tweets.Add(sTweet)
                            Next
                        End If
                    Case RENDALORBase.CRSEmailsToSend.BoatsInClass
                        Dim oEmail As MailMessage = roe.GetResultEmailMessage(ClubName, DSKey, FromAddress)
                        If oEmail IsNot Nothing Then
                            thisML.Emails.Add(oEmail)
                        End If
                        Dim aTweets As List(Of String) = roe.GetResultTweets(ClubName, DSKey)
                        If aTweets.Count > 0 Then
                            For Each sTweet As String In aTweets
                                thisML.Tweets.Add(sTweet)
                            Next
                        End If
                    Case RENDALORBase.CRSEmailsToSend.None
                        'Do nothing
                End Select
            Next
            Using dsUpdate As DataSet = oResultsOfSeries.SeriesResultsForCRS(DSKey)
                ' If this upload fails, the delete above has already run, so the series stays off
                ' the server until a later upload succeeds.
                strResult = crsasmx.UpdateSeries(rowDS.ClubKey, rowDS.tblClubsRow.Passwd, DSKey,
                                                         SeriesKey, dsUpdate)
                If (String.Compare(strResult, String.Empty, False) <> 0) Then
                    Throw New RendalorException(String.Format("Failed to update series {0}, {1} - {2}",
                                                         oResultsOfSeries.Series.tblClassesRow.Name,
                                                         oResultsOfSeries.Series.Name,
                                                         strResult))
                End If
            End Using
        End If
        Return thisML

    End Function

    ''' <summary>
    ''' Refreshes the single club row and its data sets from the server. The club row is overwritten
    ''' only when the server returns exactly one club. Local data sets are replaced only when at
    ''' least one comes back, so an empty reply keeps the previous list.
    ''' </summary>
    Public Sub FillClubAndDataSetTables()
        If (oCRSDB IsNot Nothing) AndAlso oCRSDB.tblClubs.Rows.Count = 1 Then
            Dim rowClub As CRSDB.tblClubsRow = CType(oCRSDB.tblClubs.Rows.Item(0), CRSDB.tblClubsRow)
            Dim dsClubAndDataSets As DataSet = GetClubData(rowClub.ClubKey, rowClub.Passwd)
            If dsClubAndDataSets.Tables.Contains("tblClubs") AndAlso (dsClubAndDataSets.Tables("tblClubs").Rows.Count = 1) Then
                FillClubRow(rowClub, dsClubAndDataSets)
            End If
            If dsClubAndDataSets.Tables.Contains("tblDataSets") AndAlso
                (dsClubAndDataSets.Tables("tblDataSets").Rows.Count >= 1) Then
                ' Cleared before refilling so data sets removed on the server do not stay in the
                ' local copy.
                oCRSDB.tblDataSets.Clear()
                For Each rowDS As DataRow In dsClubAndDataSets.Tables("tblDataSets").Rows
                    Dim rowDs2 As CRSDB.tblDataSetsRow = oCRSDB.tblDataSets.NewtblDataSetsRow()
                    FillDSRow(rowDS, rowDs2)
                    oCRSDB.tblDataSets.Rows.Add(rowDs2)
                Next
            End If

        End If
    End Sub

    ''' <summary>
    ''' Copies the first server club row over the local one, including the password later calls
    ''' send. Text columns and NoBoatPopup tolerate DBNull; the date and number columns are cast
    ''' directly and need values.
    ''' </summary>
    Private Shared Sub FillClubRow(ByVal rowClub As CRSDB.tblClubsRow, ByVal ds As DataSet)
        rowClub.Name = CastToStringtEvenIfDBNull(ds.Tables("tblClubs").Rows(0)("Name"))
        rowClub.LoginName = CastToStringtEvenIfDBNull(ds.Tables("tblClubs").Rows(0)("LoginName"))
        rowClub.Passwd = CastToStringtEvenIfDBNull(ds.Tables("tblClubs").Rows(0)("Passwd"))
        rowClub.AddressLine1 = CastToStringtEvenIfDBNull(ds.Tables("tblClubs").Rows(0)("AddressLine1"))
        rowClub.AddressLine2 = CastToStringtEvenIfDBNull(ds.Tables("tblClubs").Rows(0)("AddressLine2"))
        rowClub.City = CastToStringtEvenIfDBNull(ds.Tables("tblClubs").Rows(0)("City"))
        rowClub.County = CastToStringtEvenIfDBNull(ds.Tables("tblClubs").Rows(0)("County"))
        rowClub.PostCode = CastToStringtEvenIfDBNull(ds.Tables("tblClubs").Rows(0)("PostCode"))
        rowClub.Country = CastToStringtEvenIfDBNull(ds.Tables("tblClubs").Rows(0)("Country"))
        rowClub.Telephone = CastToStringtEvenIfDBNull(ds.Tables("tblClubs").Rows(0)("Telephone"))
        rowClub.Email = CastToStringtEvenIfDBNull(ds.Tables("tblClubs").Rows(0)("Email"))
        rowClub.ContactTitle = CastToStringtEvenIfDBNull(ds.Tables("tblClubs").Rows(0)("ContactTitle"))
        rowClub.ContactFirstName = CastToStringtEvenIfDBNull(ds.Tables("tblClubs").Rows(0)("ContactFirstName"))
        rowClub.ContactLastName = CastToStringtEvenIfDBNull(ds.Tables("tblClubs").Rows(0)("ContactLastName"))
        rowClub.ExpiryDate = CType(ds.Tables("tblClubs").Rows(0)("ExpiryDate"), Date)
        rowClub.MaxDataSets = CType(ds.Tables("tblClubs").Rows(0)("MaxDataSets"), Integer)
        rowClub.SuccessfulLogins = CType(ds.Tables("tblClubs").Rows(0)("SuccessfulLogins"), Integer)
        rowClub.StartAds = CType(ds.Tables("tblClubs").Rows(0)("StartAds"), Date)
        rowClub.NoBoatPopup = CastToBooleanEvenIfDBNull(ds.Tables("tblClubs").Rows(0)("NoBoatPopup"))
    End Sub

    ''' <summary>
    ''' Same approach for one data set row: text columns become empty when DBNull, while keys,
    ''' flags, counts and dates are cast directly and need values.
    ''' </summary>
    Private Shared Sub FillDSRow(ByVal row As DataRow, ByVal rowDS As CRSDB.tblDataSetsRow)
        rowDS.DSKey = CType(row.Item("DSKey"), Integer)
        rowDS.ClubKey = CType(row.Item("ClubKey"), Integer)
        rowDS.DSName = CastToStringtEvenIfDBNull(row.Item("DSName"))
        rowDS.DSNotes = CastToStringtEvenIfDBNull(row.Item("DSNotes"))
        rowDS.Hidden = CType(row.Item("Hidden"), Boolean)
        rowDS.BannerURL = CastToStringtEvenIfDBNull(row.Item("BannerURL"))
        rowDS.Deleted = CType(row.Item("Deleted"), Boolean)
        rowDS.PagesRead = CType(row.Item("PagesRead"), Integer)
        rowDS.LastTimeUsed = CType(row.Item("LastTimeUsed"), Date)
        rowDS.MarkProvisional = CType(row.Item("MarkProvisional"), Boolean)
        rowDS.CRSClientVersion = CastToStringtEvenIfDBNull(row.Item("CRSClientVersion"))
        rowDS.Locked = CType(row.Item("Locked"), Boolean)
        rowDS.FENNEZOVersion = CastToStringtEvenIfDBNull(row.Item("FENNEZOVersion"))
        rowDS.StylesheetURL = CastToStringtEvenIfDBNull(row.Item("StylesheetURL"))
        rowDS.PageFormat = CType(row.Item("PageFormat"), Integer)
        rowDS.EmailsSent = CType(row.Item("EmailsSent"), Integer)
        rowDS.AllowAdverts = CType(row.Item("AllowAdverts"), Boolean)
    End Sub

    ''' <summary>
    ''' Pass-through to the service; nothing is returned or checked.
    ''' </summary>
    Public Sub IncrementEmailCount(ByVal ClubKey As Integer, ByVal Passwd As String, ByVal DSKey As Integer, ByVal NumberOfEmailsSent As Integer)
        crsasmx.IncrementEmailCount(ClubKey, Passwd, DSKey, NumberOfEmailsSent)
    End Sub 'IncrementEmailCount

    Public Sub NoteUpdate(ByVal Clubkey As Integer, ByVal Passwd As String, ByVal DSKey As Integer, ByVal FENNEZOVersion As String)
        ' The service's reply is only written to debug output, so callers never see a failure
        ' here.
        Debug.Print(crsasmx.NoteUpdate(Clubkey, Passwd, DSKey, FENNEZOVersion))
    End Sub

    ''' <summary>
    ''' Sends the data set's full list of local classes to the server as one table. The local data,
    ''' a logged-in club and a known DSKey are checked first, each throwing RendalorException. An
    ''' empty class list still sends an empty table.
    ''' </summary>
    Public Sub UpdateClasses(ByVal thisHRRDB As HRRDB, ByVal DSKey As Integer)
        If (thisHRRDB Is Nothing) Then
            Throw New RendalorException("No data set passed to UpdateClasses")
        End If
        If (oCRSDB Is Nothing) OrElse (oCRSDB.tblClubs.Rows.Count <> 1) Then
            Throw New RendalorException("UpdateClasses called before a club is logged in")
        End If
        Dim rowDS As CRSDB.tblDataSetsRow = oCRSDB.tblDataSets.FindByDSKey(DSKey)
        If (rowDS Is Nothing) Then
            Throw New RendalorException("Could not find the result set to update in UpdateClasses")
        End If
        Using DS As DataSet = New DataSet
            Dim strResult As String
            Using ClassesTable As CRSDB.tblClassesDataTable = New CRSDB.tblClassesDataTable
                DS.Tables.Add(ClassesTable)
                If thisHRRDB.tblClasses.Rows.Count >= 1 Then
                    For Each rowClass As HRRDB.tblClassesRow In thisHRRDB.tblClasses.Rows
                        Dim rowCRS As CRSDB.tblClassesRow = ClassesTable.NewtblClassesRow
                        rowCRS.DSKey = DSKey
                        ' Follows the same flag as series keys, so server class keys agree with
                        ' the key scheme used for series.
                        If _useRENDALORSailIDs Then
                            rowCRS.ClassKey = rowClass.RacingClassID
                        Else
                            rowCRS.ClassKey = rowClass.ClassKey
                        End If
                        ' Flag, name and handicap type are cut to 5, 50 and 10 characters; the
                        ' notes are sent unchanged.
                        rowCRS.ClassFlag = RENDALORBase.TruncateString(rowClass.Flag, 5)
                        rowCRS.ClassName = RENDALORBase.TruncateString(rowClass.Name, 50)
                        rowCRS.HandicapType = RENDALORBase.TruncateString(rowClass.HcapTypeString, 10)
                        rowCRS.ClassNotes = rowClass.Notes
                        ' Every class row is stamped with the current time, whether or not it
                        ' changed.
                        rowCRS.LastUpdated = Now()
                        ClassesTable.Rows.Add(rowCRS)
                    Next
                End If 'thisHRRDB.tblClasses.Rows.Count >= 1
            End Using
            strResult = crsasmx.UpdateClasses(rowDS.ClubKey, rowDS.tblClubsRow.Passwd, DSKey, DS)
            ' As with series, any non-empty reply means the update failed.
            If (String.Compare(strResult, String.Empty, False) <> 0) Then
                Throw New RendalorException(String.Format("Failed to update tbe table of classes - {0}", strResult))
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Default property, so an instance can be indexed by DSKey. The scan runs over every row and
    ''' the last match wins; no login or no match gives an empty string.
    ''' </summary>
    Default Public ReadOnly Property DSName(ByVal DSKey As Integer) As String
        Get
            DSName = String.Empty
            If oCRSDB IsNot Nothing AndAlso oCRSDB.Tables.Contains("tblDataSets") Then
                For Each rowDS As CRSDB.tblDataSetsRow In oCRSDB.tblDataSets
                    If rowDS.DSKey = DSKey Then
                        DSName = rowDS.DSName
                    End If
                Next 'rowDS
            End If
        End Get
    End Property
    ''' <summary>
    ''' Holds what UpdateSeries gathers; both lists are created by the constructor, so callers can
    ''' add to them without a null check.
    ''' </summary>
    Public Class MessageList
        Public Property Emails As List(Of MailMessage)
        Public Property Tweets As List(Of String)

        Sub New()
            Emails = New List(Of MailMessage)
            Tweets = New List(Of String)
        End Sub
    End Class

End Class
