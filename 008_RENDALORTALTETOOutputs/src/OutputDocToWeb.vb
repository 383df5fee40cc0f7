' Turns one OutputDocument into a complete HTML page by filling the placeholders of an embedded
' template, and can put that page and its logo images on disk. The constructor fixes the document,
' the stylesheet choice, both logo paths and the version text, and every output goes through
' MakeWebPage. Logos are referenced by file name only, so a page shows them only after CopyLogos
' has copied the image files into the page's own folder. ShowWebPageInBrowser follows that order:
' it writes a page with inline styles to the temp folder, copies the logos beside it, then opens
' it.
Option Explicit On
Option Strict On

Public Class OutputDocToWeb
    ReadOnly thisOutputDoc As OutputDocument
    ReadOnly booUseExternalStylesheet As Boolean
    Private Const nbsp As String = "&nbsp;"
    Private ReadOnly m_TopLeftLogoPath As String
    Private ReadOnly m_TopRightLogoPath As String
    Private ReadOnly m_FENNEZOVersion As String

    Public Sub New(ByVal thisContents As OutputDocument, ByVal UseExternalStylesheet As Boolean, _
                   ByVal TopLeftLogoPath As String, ByVal TopRightLogoPath As String, ByVal FENNEZOVersion As String)
        thisOutputDoc = thisContents
        booUseExternalStylesheet = UseExternalStylesheet
        m_TopLeftLogoPath = TopLeftLogoPath
        m_TopRightLogoPath = TopRightLogoPath
        m_FENNEZOVersion = FENNEZOVersion
    End Sub

    ''' <summary>
    ''' String.Replace swaps every occurrence of a placeholder, and a placeholder missing from the
    ''' template is simply left out. Only the title is HTML-encoded; the banner, corner and body
    ''' texts go in as ready-made HTML.
    ''' </summary>
    Private Function MakeWebPage(ByVal UseExternalStylesheet As Boolean) As String
        Dim sPage As String = Outputs.WebUtilities.GetRENDALOROutputTemplate()

        sPage = sPage.Replace("[titletext]", System.Web.HttpUtility.HtmlEncode(thisOutputDoc.Title))

        ' The external link only works if RENDALORStyles.css sits beside the page. The inline
        ' branch embeds the CSS so the page stands alone.
        If UseExternalStylesheet Then
            sPage = sPage.Replace("<!-- styles -->", "<link href=""RENDALORStyles.css"" rel=""stylesheet"" type=""text/css""/>")
        Else
            sPage = sPage.Replace("<!-- styles -->", String.Format("<style  type=""text/css"">{0}{1}{0}{2}", _
                                                   Environment.NewLine, _
                                                   Outputs.WebUtilities.GetStyles(), _
                                                   "</style>"))
        End If

        Dim sLogoHTML As String
        If Not String.IsNullOrEmpty(m_TopLeftLogoPath) Then
            ' Only the file name is kept, so "C:\logos\club.png" becomes src="club.png" and
            ' resolves relative to the page's folder.
            sLogoHTML = String.Format("<img src=""{0}"" alt=""Club logo""/>", New System.IO.FileInfo(m_TopLeftLogoPath).Name)
        Else
            ' A non-breaking space stands in when there is no logo, so the cell is not empty.
            sLogoHTML = nbsp
        End If
        sPage = sPage.Replace("[logoleft]", sLogoHTML)

        If Not String.IsNullOrEmpty(m_TopRightLogoPath) Then
            sLogoHTML = String.Format("<img src=""{0}"" alt=""Club logo""/>", New System.IO.FileInfo(m_TopRightLogoPath).Name)
        Else
            sLogoHTML = nbsp
        End If
        sPage = sPage.Replace("[logoright]", sLogoHTML)

        sPage = sPage.Replace("[bannertext]", thisOutputDoc.BannerHTML)
        sPage = sPage.Replace("[toplefttext]", thisOutputDoc.TopLeftHTML)
        sPage = sPage.Replace("[toprighttext]", thisOutputDoc.TopRightHTML)
        sPage = sPage.Replace("[bodytext]", thisOutputDoc.tableHTML)
        sPage = sPage.Replace("[bottomlefttext]", thisOutputDoc.BottomLeftHTML)
        sPage = sPage.Replace("[bottomrighttext]", thisOutputDoc.BottomRightHTML)
        ' The version appears twice: here as plain text, and again inside the generated footer.
        sPage = sPage.Replace("[FENNEZOVersion]", String.Format("RENDALOR version '{0}'", m_FENNEZOVersion))
        sPage = sPage.Replace("[footer]", WebUtilities.GetPageFooterHTML(m_FENNEZOVersion))

        Return sPage
    End Function

    ''' <summary>
    ''' Uses the stylesheet choice given to the constructor.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return MakeWebPage(booUseExternalStylesheet)
    End Function

    ''' <summary>
    ''' Does nothing if the folder is missing, and skips any logo that is unset or whose file does
    ''' not exist. Existing copies are overwritten.
    ''' </summary>
    Public Sub CopyLogos(ByVal DirPath As String)
        If My.Computer.FileSystem.DirectoryExists(DirPath) Then
            ' Adds the separator so that appending a file name gives a valid path.
            If Not DirPath.EndsWith("\") Then
                DirPath &= "\"
            End If

            If Not String.IsNullOrEmpty(m_TopLeftLogoPath) AndAlso _
                   My.Computer.FileSystem.FileExists(m_TopLeftLogoPath) Then
                My.Computer.FileSystem.CopyFile(m_TopLeftLogoPath, _
                                                DirPath & New System.IO.FileInfo(m_TopLeftLogoPath).Name, True)
            End If

            If Not String.IsNullOrEmpty(m_TopRightLogoPath) AndAlso _
                   My.Computer.FileSystem.FileExists(m_TopRightLogoPath) Then
                My.Computer.FileSystem.CopyFile(m_TopRightLogoPath, _
                                    DirPath & New System.IO.FileInfo(m_TopRightLogoPath).Name, True)
            End If
        End If
    End Sub

    Public Sub ShowWebPageInBrowser()
        Dim sTempDirectory As String = My.Computer.FileSystem.SpecialDirectories.Temp
        Dim tmpFN As String = String.Format("{0}\temp.htm", sTempDirectory)

        ' Passes False to inline the CSS, because no stylesheet is copied into the temp folder.
        ' The False argument to WriteAllText replaces any earlier temp.htm.
        My.Computer.FileSystem.WriteAllText(tmpFN, MakeWebPage(False), False)
        CopyLogos(sTempDirectory)

        ' The page is started by its file name, so the program that opens it is whichever one the
        ' system uses for .htm files. Disposing the Process object does not close that program.
        Using oProcess As New Process
            oProcess.StartInfo.FileName = tmpFN
            oProcess.Start()
        End Using
    End Sub

End Class
