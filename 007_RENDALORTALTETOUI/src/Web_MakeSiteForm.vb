' Implements the form that builds a static web site from the series the user selects, and lets
' them preview and recolour its stylesheet first. Choosing or typing a folder refreshes a preview:
' a dummy page and the stylesheet are put in that folder, and the stylesheet is parsed into MyCSS,
' which the colour menu items edit and save back. The Make web site button copies any logos into
' the folder, builds oWebSite and starts bgwMakeWebSite. The worker writes the index page and then
' each series' pages, reporting progress as it goes. The completion handler closes the form, and
' on success first offers to open index.htm in the browser.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.Outputs

Public Class Web_MakeSiteForm

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CancelButton = btnBaselineMiddle
        btnBaselineRight.Text = "Make web site"
        btnBaselineMiddle.Visible = True
        btnBaselineMiddle.Text = "&Cancel"

    End Sub

#Region "Fields"
    ''' <summary>
    ''' The stylesheet parsed from the current folder. SetupDummyWebPage rebuilds it each time it
    ''' finds the folder, and cmsi_Click edits it and writes it back, so it must be loaded before
    ''' any colour is picked.
    ''' </summary>
    Private MyCSS As CSS
    ''' <summary>
    ''' Built in MakeWebSite just before the worker starts, then used only by the worker's DoWork,
    ''' so it must never be read before a run has started.
    ''' </summary>
    Private oWebSite As WebSite
#End Region ' Fields

#Region "Properties"
    Private Const m_HelpKeyword As String = "Static Web Site"
    ''' <summary>
    ''' Shared so the keyword can be read without an instance. Load passes it to the MDI form's help
    ''' provider.
    ''' </summary>
    Public Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property
#End Region 'Properties

#Region "Methods"
    ''' <summary>
    ''' DoWork and MakeWebSite both read the live selection through this method rather than a copy
    ''' taken earlier.
    ''' </summary>
    Private Function GetAllSelectedSeries() As List(Of HRRDB.tblSeriesRow)
        Return SelectSeriesControl1.selectedSeries
    End Function

    Private Sub bgwMakeWebSite_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwMakeWebSite.DoWork
        ' The catch only rethrows. BackgroundWorker then hands the exception to RunWorkerCompleted
        ' as e.Error instead of letting it escape the worker thread.
        Try
            Dim myList As List(Of HRRDB.tblSeriesRow) = GetAllSelectedSeries()
            ' With nothing selected the worker ends without writing anything. The completion
            ' handler then treats the run as cancelled.
            If myList.Count < 1 Then
                e.Cancel = True
                Exit Sub
            End If
            ' The index page is written first and once for the whole selection. Series pages
            ' follow one per loop pass.
            oWebSite.MakeIndexPage(MyState.StaticWebSiteFolder, myList, MyState.ClubName)
            Dim i As Integer = 0
            For Each s As HRRDB.tblSeriesRow In myList
                ' The stopwatch flag starts from the global setting and is forced on for this
                ' series if any of its races has heats. The first such race ends the scan, and
                ' each series is judged on its own.
                Dim bUseStopWatch As Boolean = State.UseStopWatch
                For Each r As HRRDB.tblRacesRow In s.GetRacesByStartTimeDate(True)
                    If r.HasHeats Then
                        bUseStopWatch = True
                        Exit For
                    End If
                Next

                oWebSite.AddOneSeriesPageAndItsRacePages(MyState.StaticWebSiteFolder, s, MyState.ClubName,
                                                         MyState.TopLeftPrintLogoPath, MyState.TopRightPrintLogoPath,
                                                         bUseStopWatch)
                ' Progress is reported after the counter moves on, so 4 series report 25, 50, 75
                ' and 100, and 3 series round to 33, 67 and 100.
                i += 1
                bgwMakeWebSite.ReportProgress(CInt(i * 100 / myList.Count))
                ' Cancellation is checked only after a series is finished, so the series in
                ' progress always completes. A cancel that arrives after the last check leaves
                ' e.Cancelled false, and the run is reported as complete.
                If bgwMakeWebSite.CancellationPending Then
                    e.Cancel = True
                    Exit For
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub bgwMakeWebSite_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwMakeWebSite.ProgressChanged
        ' BackgroundWorker raises this event on the thread that started the run, so the progress
        ' bar can be set here directly.
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub bgwMakeWebSite_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
        Handles bgwMakeWebSite.RunWorkerCompleted
        Try
            ' An error shows the full exception text and closes the form. Any pages written before
            ' the failure stay in the folder.
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.ToString)
                Me.Close()
                Exit Sub
            End If
            ' A cancelled run, whether nothing was selected or the user cancelled, closes the form
            ' without a message.
            If e.Cancelled Then
                Me.Close()
                Exit Sub
            End If
            Dim result As DialogResult = MessageBox.Show(String.Format("Web site complete.{0}", vbCrLf) & "Do you want to open your browser to see it?", _
                MyState.MyAssemblyInfo.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                Using myProcess As New Process
                    Dim fi As String = String.Format("{0}\index.htm", MyState.StaticWebSiteFolder)
                    ' The file is opened only if the index page exists. If it does not, nothing is
                    ' opened but the form still closes.
                    If MyState.myComputer.FileSystem.FileExists(fi) Then
                        myProcess.StartInfo.FileName = fi
                        myProcess.Start()
                    End If
                End Using
            End If
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Protected Overrides Sub btnBaselineMiddle_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Rolls the database back to the state of the last AcceptChanges, which is made at load
        ' and again when Make web site is pressed. While a run is busy, this only asks it to stop,
        ' and the form closes later from the completion handler.
        MyState.MyHRRDB.RejectChanges()
        If bgwMakeWebSite.IsBusy Then
            bgwMakeWebSite.CancelAsync()
        Else
            Me.Close()
        End If
    End Sub

    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ProgressBar1.Value = 0
            ProgressBar1.Visible = True
            ' Commits pending changes before the run, so a later Cancel cannot roll them back.
            MyState.MyHRRDB.AcceptChanges()
            ' The saved folder is replaced only when the trimmed text names an existing directory.
            ' Otherwise MakeWebSite works with the previously saved folder.
            If MyState.myComputer.FileSystem.DirectoryExists(Trim$(txtFolder.Text)) Then
                MyState.StaticWebSiteFolder = Trim$(txtFolder.Text)
            End If
            MakeWebSite()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub btnFolder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFolder.Click
        Try
            ' The dialog starts in the current folder only when the text names a real directory.
            If MyState.myComputer.FileSystem.DirectoryExists(txtFolder.Text) Then
                FolderBrowserDialog1.SelectedPath = txtFolder.Text
            End If
            Dim result As DialogResult = FolderBrowserDialog1.ShowDialog
            If result = DialogResult.OK Then
                txtFolder.Text = FolderBrowserDialog1.SelectedPath
                MyState.StaticWebSiteFolder = txtFolder.Text
            End If
            ' The preview and button state are refreshed even when the dialog is cancelled.
            SetupDummyWebPage()
            SetupForm()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five menu items. Each maps to one CSS selector and property: body
    ''' background, th background, tr.even background, tr.odd background and body text colour. The
    ''' current value seeds the dialog, and it is written back only on OK.
    ''' </summary>
    Private Sub cmsi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
        cmsiPageBG.Click, cmsiTableHeaderBGColour.Click, cmsiTableOddRowBGColour.Click, _
        cmsiTableEvenRowBGColour.Click, cmsiTextColour.Click
        Try
            If sender Is cmsiPageBG Then
                ColorDlg.Color = CSS.ColorFromHashCode(MyCSS.TagStyle("body", "background-color"))
                If ColorDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    MyCSS.TagStyle("body", "background-color") = CSS.ColorToHashCode(ColorDlg.Color)
                End If
            ElseIf sender Is cmsiTableHeaderBGColour Then
                ColorDlg.Color = CSS.ColorFromHashCode(MyCSS.TagStyle("th", "background-color"))
                If ColorDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    MyCSS.TagStyle("th", "background-color") = CSS.ColorToHashCode(ColorDlg.Color)
                End If
            ElseIf sender Is cmsiTableEvenRowBGColour Then
                ColorDlg.Color = CSS.ColorFromHashCode(MyCSS.TagStyle("tr.even", "background-color"))
                If ColorDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    MyCSS.TagStyle("tr.even", "background-color") = CSS.ColorToHashCode(ColorDlg.Color)
                End If
            ElseIf sender Is cmsiTableOddRowBGColour Then
                ColorDlg.Color = CSS.ColorFromHashCode(MyCSS.TagStyle("tr.odd", "background-color"))
                If ColorDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    MyCSS.TagStyle("tr.odd", "background-color") = CSS.ColorToHashCode(ColorDlg.Color)
                End If
            ElseIf sender Is cmsiTextColour Then
                ColorDlg.Color = CSS.ColorFromHashCode(MyCSS.TagStyle("body", "color"))
                If ColorDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    MyCSS.TagStyle("body", "color") = CSS.ColorToHashCode(ColorDlg.Color)
                End If
            End If
            ' Save the css.
            MyState.myComputer.FileSystem.WriteAllText(String.Format("{0}\RENDALORStyles.css", txtFolder.Text), MyCSS.ToString, False, Encoding.UTF8)
            WebBrowser1.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private SeriesList As List(Of HRRDB.tblSeriesRow)

    Private Sub MakeWebSite()
        ' Make an html version of the selected series.
        Try
            ' Three outcomes: an empty selection shows a message. An empty or missing folder makes
            ' the method do nothing, with no message. Otherwise logos are copied and the worker
            ' starts.
            SeriesList = GetAllSelectedSeries()
            If SeriesList.Count <= 0 Then
                MessageBox.Show("You must select one or more series before making a web site.", MyState.MyAssemblyInfo.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Not String.IsNullOrEmpty(MyState.StaticWebSiteFolder) Then
                If MyState.myComputer.FileSystem.DirectoryExists(MyState.StaticWebSiteFolder) Then
                    Dim sWebSiteFolder As String = MyState.StaticWebSiteFolder
                    ' Adding a trailing separator lets file names be appended directly. For
                    ' example, C:\Site becomes C:\Site\, so logo.png is copied to
                    ' C:\Site\logo.png.
                    If Not sWebSiteFolder.EndsWith("\") Then
                        sWebSiteFolder &= "\"
                    End If
                    ' Copy the logo to the folder if necessary.
                    Dim sTopLeftLogoFileName As String = String.Empty
                    If Not String.IsNullOrEmpty(MyState.TopLeftPrintLogoPath) Then
                        If MyState.myComputer.FileSystem.FileExists(MyState.TopLeftPrintLogoPath) Then
                            ' Takes the file name after the last folder separator. An existing copy is
                            ' overwritten.
                            sTopLeftLogoFileName = IO.Path.GetFileName(MyState.TopLeftPrintLogoPath)
                            MyState.myComputer.FileSystem.CopyFile(MyState.TopLeftPrintLogoPath, sWebSiteFolder & sTopLeftLogoFileName, True)
                        Else
                            ' A missing logo is reported but does not stop the run. Its file name
                            ' stays empty when passed to WebSite.
                            MessageBox.Show("The image you have stipulated in Setup as the logo to show at the top left of all web pages is not available.")
                        End If
                    End If
                    Dim sTopRightLogoFileName As String = String.Empty
                    If Not String.IsNullOrEmpty(MyState.TopRightPrintLogoPath) Then
                        If MyState.myComputer.FileSystem.FileExists(MyState.TopRightPrintLogoPath) Then
                            sTopRightLogoFileName = IO.Path.GetFileName(MyState.TopRightPrintLogoPath)
                            MyState.myComputer.FileSystem.CopyFile(MyState.TopRightPrintLogoPath, sWebSiteFolder & sTopRightLogoFileName, True)
                        Else
                            MessageBox.Show("The image you have stipulated in Setup as the logo to show at the top right of all web pages is not available.")
                        End If
                    End If

                    ' Run this in the background as it can take a little while ...
                    oWebSite = New WebSite(sTopLeftLogoFileName, sTopRightLogoFileName, Application.ProductVersion)
                    ' RunWorkerAsync throws if the worker is already busy, and that exception is
                    ' shown by the catch below.
                    bgwMakeWebSite.RunWorkerAsync()

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub miClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miClose.Click
        ' User wants to close the form.
        Try
            ' Routing through the Cancel button keeps one path for closing: it rolls back changes
            ' and cancels a running build or closes the form.
            btnBaselineMiddle.PerformClick()
        Catch ex As Exception
            ErrorMessage("miClose_Click", ex)
        End Try
    End Sub

    Private Sub SetupDummyWebPage()
        If MyState.myComputer.FileSystem.DirectoryExists(txtFolder.Text) Then
            ' The dummy preview page is copied every time. An existing stylesheet is kept, so
            ' earlier colour choices survive. Only a missing one is replaced by the default copy
            ' and then read.
            Call New WebUtilities().CopyDummyWebPage(txtFolder.Text)
            Dim sCSSFileName As String = String.Format("{0}\RENDALORStyles.css", txtFolder.Text)
            If MyState.myComputer.FileSystem.FileExists(sCSSFileName) Then
                MyCSS = New CSS(MyState.myComputer.FileSystem.ReadAllText(sCSSFileName))
            Else
                ' The directory name of the stylesheet path is the chosen folder itself, so the
                ' default stylesheet lands beside the dummy page.
                Call New WebUtilities().CopyStylesheet(New IO.FileInfo(sCSSFileName).DirectoryName)
                Using mystream As New StreamReader(sCSSFileName)
                    MyCSS = New CSS(mystream.ReadToEnd)
                End Using
            End If
            WebBrowser1.Url = New Uri(String.Format("{0}\Dummy.htm", txtFolder.Text))
            WebBrowser1.Visible = True
        Else
            ' With no valid folder, the preview is cleared and hidden. SetupForm reads that
            ' visibility to disable the Make web site button.
            WebBrowser1.Url = New Uri("about:blank")
            WebBrowser1.Visible = False
        End If
    End Sub

    Private Sub SetupForm()
        ' This depends on SetupDummyWebPage having run first: the button is usable only when a
        ' preview is showing, meaning the folder existed.
        btnBaselineRight.Enabled = WebBrowser1.Visible
        If btnBaselineRight.Enabled Then
            AcceptButton = btnBaselineRight
        Else
            AcceptButton = Nothing
        End If
        If MyState.myComputer.FileSystem.DirectoryExists(Trim$(txtFolder.Text)) Then
            txtFolder.ForeColor = Color.Black
        Else
            ' The prompt text is not a directory, so later checks keep treating the folder as
            ' unset until a real one is chosen.
            txtFolder.Text = "Click the button on the right to set the folder on your hard disc for the web site."
            txtFolder.ForeColor = Color.Red
        End If
    End Sub

    Private Sub txtFolder_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtFolder.GotFocus
        Dim sFolder As String = Trim$(txtFolder.Text)
        ' Only a real folder is trimmed and deselected, so the red prompt text is left as it is.
        If MyState.myComputer.FileSystem.DirectoryExists(sFolder) Then
            txtFolder.Text = sFolder
            txtFolder.DeselectAll()
        End If
    End Sub

    Private Sub txtFolder_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtFolder.LostFocus
        ' Typed folder changes take effect when focus leaves the box, in the same order as after
        ' the folder dialog.
        SetupDummyWebPage()
        SetupForm()
    End Sub

    Private Sub Web_MakeSiteForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Delete (ignore errors) the dummy.htm file if exists to stop mucky browser editing.
        Try
            ' Any failure in building the path or deleting the file is swallowed, so closing the
            ' form is never blocked.
            Dim di As New DirectoryInfo(txtFolder.Text)
            If di IsNot Nothing Then
                Dim fi As New IO.FileInfo(String.Format("{0}\Dummy.htm", di.FullName))
                If MyState.myComputer.FileSystem.FileExists(fi.FullName) Then
                    MyState.myComputer.FileSystem.DeleteFile(fi.FullName)
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub Web_MakeSiteForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Sets the baseline that Cancel's RejectChanges returns to.
        MyState.MyHRRDB.AcceptChanges()
        MDIform.HelpProvider1.SetHelpKeyword(MDIform, HelpKeyword)
        ' Load the instructions into the screen.
        Using InstructionsStream As IO.Stream = GetManifestResourceStream("RENDALOR.TALTETO.UI.WebSiteInstructions.rtf")
            rtbInstructions.LoadFile(InstructionsStream, RichTextBoxStreamType.RichText)
        End Using

        txtFolder.Text = MyState.StaticWebSiteFolder
        ' Load the dropdown with all the classes and allocate the checkboxes accordingly.
        For Each c As HRRDB.tblClassesRow In MyState.MyHRRDB.tblClasses.GetClasses(False)
            For Each s As HRRDB.tblSeriesRow In c.GetSeriesList
                SelectSeriesControl1.AddSeries(s, True)
            Next
        Next
        SelectSeriesControl1.ExpandAll()
        ' The preview must be set up before SetupForm, which reads the browser's visibility.
        SetupDummyWebPage()

        SetupForm()
    End Sub

#End Region 'Methods

End Class
