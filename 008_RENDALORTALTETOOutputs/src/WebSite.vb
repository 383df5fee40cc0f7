' Builds a static results site in one folder: an index page that lists series, plus one page per
' series and one per race. AddOneSeriesPageAndItsRacePages writes R{RaceKey}.htm and
' S{SeriesKey}.htm, and the index links to S{SeriesKey}.htm, so those names must stay in step. The
' index uses the logo names held by the instance, while the series and race pages take logo paths
' on each call. Those pages link an external stylesheet and logo files by name, so the folder also
' needs WebUtilities.CopyStylesheet and OutputDocToWeb.CopyLogos to be complete.
Option Explicit On
Option Strict On

Imports System.Text
Imports BL = RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports System.Web.HttpUtility

Public Class WebSite
    Private ReadOnly m_FENNEZOVersion As String
    ''' <summary>
    ''' Fills the index template with the logos, a title and one table row per series.
    ''' </summary>
    Private Function GetIndexPage(ByVal theseSeries As IEnumerable(Of tblSeriesRow), ByVal ClubName As String, _
                                  ByVal TopLeftLogoName2 As String, _
                                  ByVal TopRightLogoName2 As String) As String

        Dim sOut As String = WebUtilities.GetStaticWebsiteIndexPageTemplate()
        sOut = sOut.Replace("<!--Logos-->", GetLogos(TopLeftLogoName2, TopRightLogoName2))

        ' The club name is encoded, so markup characters in it show as text.
        If String.IsNullOrEmpty(ClubName) Then
            sOut = sOut.Replace("[Title]", "Sailing Results")
        Else
            sOut = sOut.Replace("[Title]", String.Format("Sailing Results for {0}", HtmlEncode(ClubName)))
        End If

        Dim oSB As New System.Text.StringBuilder()
        ' Rows alternate between the odd and even classes, starting with odd.
        Dim booEvenRow As Boolean = False

        For Each thisSeries In theseSeries
            If booEvenRow Then
                oSB.Append("<tr class=""even"">")
            Else
                oSB.Append("<tr class=""odd"">")
            End If


            oSB.Append(Environment.NewLine)
            booEvenRow = Not booEvenRow
            oSB.Append(String.Format("<td class=""classname"">{0}</td>{1}", HtmlEncode(thisSeries.tblClassesRow.Name), Environment.NewLine))
            oSB.Append(String.Format("<td class=""seriesname"">{0}</td>{1}", HtmlEncode(thisSeries.Name), Environment.NewLine))
            ' Dates follow the current culture's short date format.
            oSB.Append(String.Format("<td class=""firstrace"">{0}</td>{1}", thisSeries.FirstRaceStart(False).ToShortDateString, Environment.NewLine))
            oSB.Append(String.Format("<td class=""lastrace"">{0}</td>{1}", thisSeries.LastRaceStart(False).ToShortDateString, Environment.NewLine))
            ' Index 0 fills the sailed column, 1 the cancelled column and 2 the to-be-sailed
            ' column.
            Dim iStats As Integer() = thisSeries.GetRaceStatusStatistics
            oSB.Append(String.Format("<td class=""racessailed"">{0}</td>{1}", iStats(0), Environment.NewLine))
            oSB.Append(String.Format("<td class=""racescancelled"">{0}</td>{1}", iStats(1), Environment.NewLine))
            oSB.Append(String.Format("<td class=""racestobesailed"">{0}</td>{1}", iStats(2), Environment.NewLine))

            oSB.Append(String.Format("<td class=""seriesnotes"">{0}</td>{1}", HtmlEncode(thisSeries.Notes), Environment.NewLine))
            Dim sLink As String
            ' Example: stats {3, 0, 2} give a link labelled "Results so far", {5, 1, 0} give
            ' "Results", and {0, 2, 4} give plain text "No results yet" with no link.
            If iStats(0) > 0 Then
                sLink = String.Format("<td class=""serieslink""><a href='S{0}.htm'>", thisSeries.SeriesKey)
                If iStats(2) > 0 Then
                    sLink &= "Results so far"
                Else
                    sLink &= "Results"
                End If
                sLink &= String.Format("</a></td>{0}", Environment.NewLine)
            Else
                sLink = String.Format("<td class=""serieslink"">No results yet</td>{0}", Environment.NewLine)
            End If
            oSB.Append(sLink)

            oSB.Append(String.Format("</tr>{0}", Environment.NewLine))
        Next

        sOut = sOut.Replace("<!--TableEntries-->", oSB.ToString)
        sOut = sOut.Replace("[footer]", WebUtilities.GetPageFooterHTML(m_FENNEZOVersion))

        Return sOut
    End Function

    ''' <summary>
    ''' Assigning through the properties turns a Nothing name into an empty string.
    ''' </summary>
    Public Sub New(ByVal thisTopLeftLogoName As String, _
                   ByVal thisTopRightLogoName As String, ByVal FENNEZOVersion As String)
        TopLeftLogoName = thisTopLeftLogoName
        TopRightlogoName = thisTopRightLogoName
        m_FENNEZOVersion = FENNEZOVersion
    End Sub

    ''' <summary>
    ''' An empty name produces no img tag at all, unlike OutputDocToWeb, which puts a non-breaking
    ''' space in its place. Names are used as src exactly as given, so they must be paths relative
    ''' to the index page.
    ''' </summary>
    Private Shared Function GetLogos(ByVal TopLeftLogoName As String, ByVal TopRightLogoName As String) As String
        Dim oSB As New System.Text.StringBuilder()
        If Not String.IsNullOrEmpty(TopLeftLogoName) Then
            oSB.Append(String.Format("<img alt=""Club logo"" id=""logoleft"" src=""{0}"" />{1}", TopLeftLogoName, Environment.NewLine))
        End If

        If Not String.IsNullOrEmpty(TopRightLogoName) Then
            oSB.Append(String.Format("<img alt=""Club logo"" id=""logoright"" src=""{0}"" />{1}", TopRightLogoName, Environment.NewLine))
        End If
        Return oSB.ToString
    End Function

    Public Sub AddOneSeriesPageAndItsRacePages(ByVal DirPath As String, ByVal thisSeries As tblSeriesRow, ByVal ClubName As String, _
                                               ByVal TopLeftLogoPath As String, ByVal TopRightLogoPath As String, _
                                               ByVal ShowElapsedNotFinish As Boolean)
        If My.Computer.FileSystem.DirectoryExists(DirPath) Then
            ' Series results are computed once, with DateTime.MaxValue as the cut-off, and shared
            ' by every race page and by the series page. Using disposes them only after all pages
            ' are written.
            Using oSR As BL.ResultsOfSeries = thisSeries.GetSeriesResults(DateTime.MaxValue, False, False)
                Dim oWDSeries As OutputDocToWeb

                For Each thisRace In thisSeries.GetRacesByStartTimeDate(True)
                    Dim oDoc As OutputDocument = Documents.GetRaceResultsDoc(thisRace, ClubName, Nothing, Nothing, thisSeries.MarkProvisional, False, True, ShowElapsedNotFinish, False, oSR)
                    ' True selects the external stylesheet, so these pages need
                    ' RENDALORStyles.css in the same folder. Logos are referenced by file name
                    ' only and must be copied alongside.
                    Dim oWD As New OutputDocToWeb(oDoc, True, TopLeftLogoPath, TopRightLogoPath, m_FENNEZOVersion)
                    ' Each race page overwrites any earlier file with the same race key.
                    My.Computer.FileSystem.WriteAllText(String.Format("{0}\R{1}.htm", DirPath, thisRace.RaceKey), oWD.ToString, False)
                Next

                ' The series page is written after all its race pages, reusing the same results
                ' object.
                oWDSeries = New OutputDocToWeb(Documents.GetSeriesResultsDoc(oSR, ClubName, Nothing, Nothing, thisSeries.MarkProvisional, True, True), True, TopLeftLogoPath, TopRightLogoPath, m_FENNEZOVersion)
                My.Computer.FileSystem.WriteAllText(String.Format("{0}\S{1}.htm", DirPath, thisSeries.SeriesKey), oWDSeries.ToString, False)

            End Using
        Else
            ' Throws when the folder is missing, whereas CopyLogos and CopyStylesheet just do
            ' nothing.
            Throw New BL.RendalorException(String.Format("No directory exists as '{0}'", DirPath))
        End If
    End Sub

    Public Sub MakeIndexPage(ByVal DirPath As String, ByVal theseSeries As List(Of tblSeriesRow), ByVal ClubName As String)
        ' An empty list writes nothing and raises no error, even if the folder is missing.
        If theseSeries.Count > 0 Then
            If My.Computer.FileSystem.DirectoryExists(DirPath) Then
                If Not DirPath.EndsWith("\") Then
                    DirPath &= "\"
                End If
                My.Computer.FileSystem.WriteAllText(String.Format("{0}\index.htm", DirPath), GetIndexPage(theseSeries, ClubName, TopLeftLogoName, TopRightlogoName), False)
            Else
                Throw New BL.RendalorException(String.Format("No directory exists as '{0}'", DirPath))
            End If
        End If
    End Sub

    Private m_TopLeftLogoName As String
    Public Property TopLeftLogoName() As String
        Get
            Return m_TopLeftLogoName
        End Get
        Set(ByVal value As String)
            ' Normalised to an empty string, which GetLogos treats as no logo.
            If String.IsNullOrEmpty(value) Then
                m_TopLeftLogoName = String.Empty
            Else
                m_TopLeftLogoName = value
            End If
        End Set
    End Property

    Private m_TopRightlogoName As String
    Public Property TopRightlogoName() As String
        Get
            Return m_TopRightlogoName
        End Get
        Set(ByVal value As String)
            If String.IsNullOrEmpty(value) Then
                m_TopRightlogoName = String.Empty
            Else
                m_TopRightlogoName = value
            End If
        End Set
    End Property
End Class
