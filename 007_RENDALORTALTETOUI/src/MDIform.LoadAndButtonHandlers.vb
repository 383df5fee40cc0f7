' Startup, child-screen switching and the left-hand button panel of the main MDI window. Load
' builds the shared State object, opens a file from the command line or the most recent one, and
' starts the update check; Shown then handles first use and lays out the window. Each panel button
' follows the same steps: save and close the open children, create one child screen, attach it to
' this window, call SetupMDIForm, then focus it. MdiChildActivate, which also runs when the
' MdiClient loses a child, keeps the File menu and the button arrows in step with whichever child
' is active. The background worker fills version, download and online-service fields on MyState
' for other code to read later.
Option Compare Text
Option Explicit On
Option Strict On

Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.UI.Misc
Imports RENDALOR.TALTETO.AnalyseHcaps
Imports RENDALOR.TALTETO.UI.State
Imports System.ComponentModel

Partial Friend Class MDIform
   Inherits System.Windows.Forms.Form

#Region " STARTUP "

   ''' <summary>
   ''' Runs once before the window is first shown. The order matters: settings are checked before
   ''' State is built, and MyState must exist before any file is opened, because every later step
   ''' reads or writes it.
   ''' </summary>
   Private Sub MDIform_Load(sender As Object, e As EventArgs) Handles MyBase.Load
      Try
         ' Mono raises no MdiChildActivate when a child closes; the MdiClient losing the child
         ' runs the same handler, so the File menu comes back.
         For Each c As Control In Me.Controls
            If TypeOf c Is MdiClient Then AddHandler c.ControlRemoved, AddressOf MDIform_MdiChildActivate
         Next

         ' Done before New State(Me), so the State object is built from settings that have already
         ' been checked.
         VerifySettings()

         MyState = New State(Me)

         ' Cleared before the startup file is opened, so that loading at startup does not count as
         ' an unsaved change.
         State.AskBeforeSaving = False

         AdjustScreenSize()

         ' A file named on the command line takes the place of the most-recent-file step, so only
         ' one of the two is opened.
         Dim CmdLineFileName As String = GetCommandLineFileToOpen()

         If CmdLineFileName = String.Empty Then
            OpenTheMostRecentFile()
         Else
            OpenFile(CmdLineFileName)
         End If

         CheckInternetConnectionAndLatestVersion()

         ' The help namespace is set only when the file exists, so a missing help file leaves F1
         ' help unset rather than pointing at nothing.
         If MyState.myComputer.FileSystem.FileExists(RENDALORHelpFile) Then

            Me.HelpProvider1.HelpNamespace = State.RENDALORHelpFile
            Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.KeywordIndex)

         End If

      Catch ex As Exception
         ' Any failure in the steps above skips the steps that follow it. The window still opens,
         ' and the error is reported.
         ErrorMessage("MDIform - MDIform_Load", ex)
      End Try
   End Sub

   ''' <summary>
   ''' Shown fires after the window is first displayed, so the club-name prompt and welcome dialogue
   ''' appear over the visible main window rather than before it.
   ''' </summary>
   Private Sub MDIform_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
      Try
         If State.IsFirstUse Then
            State.ClubName = GetClubName()

            Using f As New WelcomeDialogue
               f.ShowDialog()
            End Using

            ' Cleared only after the welcome dialogue closes. If GetClubName or the dialogue
            ' throws, the flag stays set and the first-use steps run again on the next start.
            State.IsFirstUse = False
         End If

         ' Runs on every start, first use or not, to lay out the buttons and menus for the current
         ' login and data state.
         SetupMDIForm()

      Catch ex As Exception
         ErrorMessage("MDIform - MDIform_Shown", ex)
      End Try
   End Sub

#End Region

#Region " FORM CLICKS "

   ''' <summary>
   ''' Also wired at load to the MdiClient's ControlRemoved event, so sender and e may come from
   ''' either event. Neither is used.
   ''' </summary>
   Private Sub MDIform_MdiChildActivate(sender As Object, e As EventArgs) Handles MyBase.MdiChildActivate
      Try
         ' ActiveControl is a visible Form only while a child screen is active (a closing child
         ' may still be ActiveControl, hidden). The File menu is available only when no child is
         ' open. This event also fires when a child closes, which is how the menu comes back.
         If (TypeOf (Me.ActiveControl) Is Form) AndAlso Me.ActiveControl.Visible Then
            SetButtonArrows(CType(Me.ActiveControl, Form))
            miFile.Enabled = False
         Else
            SetButtonArrows(Nothing)
            miFile.Enabled = True
         End If

         ' Called on every activation change, so the layout is rebuilt whenever a child opens,
         ' closes or gains focus.
         SetupMDIForm()

      Catch ex As Exception
         ErrorMessage("MDIform - MDIform_MdiChildActivate", ex)
      End Try
   End Sub

#End Region

#Region " BACKGROUND TASKS "

   ''' <summary>
   ''' At startup, run a background thread to look for updates on the internet
   ''' </summary>
   Private Sub bgwLookForUpdates_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwLookForUpdates.DoWork
      ' Runs on the worker thread, so it only sets fields on MyState and DownloadURL and does not
      ' touch controls.
      Try
         Dim MyRENDALORInfo As New RENDALORInfoIF

         MyState.LatestVersionOnServerMajor = MyRENDALORInfo.MajorVersion(RENDALORInfoIF.Enum_RENDALORPrograms.FENNEZOMk2)
         ' Set only after the first server call returns. If a later call throws, the catch puts it
         ' back to False. For example, if MajorVersion succeeds but MinorVersion fails, the result
         ' is connected False with both versions 0.
         MyState.IsConnectedToInternet = True
         MyState.LatestVersionOnServerMinor = MyRENDALORInfo.MinorVersion(RENDALORInfoIF.Enum_RENDALORPrograms.FENNEZOMk2)
         DownloadURL = MyRENDALORInfo.DownloadURL(RENDALORInfoIF.Enum_RENDALORPrograms.FENNEZOMk2)

         ' Online-service connection details from the same info object are copied into MyState for
         ' later use.
         MyState.RYAPY_FTPAddress = MyRENDALORInfo.RYAPYFTPAddress
         MyState.RYAPY_FTPLogin = MyRENDALORInfo.RYAPYLoginName
         MyState.RYAPY_FTPPassword = MyRENDALORInfo.RYAPYPassword

      Catch ex As Exception
         ' On any failure the version numbers fall back to 0 and the URL to empty. The connection
         ' details from the lines above are not reset, so they keep whatever values they had
         ' before.
         MyState.LatestVersionOnServerMajor = 0
         MyState.LatestVersionOnServerMinor = 0
         DownloadURL = String.Empty
         MyState.IsConnectedToInternet = False
      End Try
   End Sub

#End Region

#Region " PRIVATE HELPERS "

   ''' <summary>
   ''' Procedure to change the password for the administrator
   ''' </summary>
   Private Shared Function GetNewAdminPassword() As String
      ' The empty string is returned both when the dialogue is cancelled and when it fails, so a
      ' caller cannot tell these two cases apart.
      Dim strNewPassword As String = String.Empty

      Try
         Using NewPasswordDlg As New SetAdminPasswordDialogue
            If NewPasswordDlg.ShowDialog() = DialogResult.OK Then
               strNewPassword = NewPasswordDlg.Password
            End If
         End Using

         Return strNewPassword

      Catch ex As Exception
         ErrorMessage("MDIform - GetNewAdminPassword", ex)
         Return strNewPassword
      End Try
   End Function

   ''' <summary>
   ''' Returns either the position in the frame in the most-recently used list, or -1 if not present.
   ''' </summary>
   ''' <param name="f">The form to check for presence</param>
   Private Function NumberInMDIChildList(ByVal f As Form) As Integer

      ' Callers only test for a result below zero, so in practice this answers whether f is
      ' currently an open child of this window.
      Dim intAnswer As Integer = -1

      ' A form field that is Nothing, or that holds a closed form no longer in MdiChildren, gives
      ' -1, so the caller builds a new instance.
      If Not f Is Nothing AndAlso TypeOf (f) Is Form Then
         For i As Integer = 0 To Me.MdiChildren.Length - 1

            If MdiChildren(i) Is f Then
               ' Counts from the end of MdiChildren. With three children, a match at index 2 gives
               ' 0 and a match at index 0 gives 2.
               intAnswer = MdiChildren.Length - 1 - i
            End If

         Next
      End If

      Return intAnswer

   End Function

#End Region

#Region "BUTTON CLICKS"

#Region " ADMIN "

   Private Sub btnAdminBoatRegister_Click(sender As Object, e As EventArgs) Handles btnAdminBoatRegister.Click
      ' The cursor is saved first so that Finally can restore it on every path, including errors.
      ' The same pattern is used in each button handler below.
      Dim SaveCursor As Cursor = Me.Cursor

      Try
         Me.Cursor = Cursors.WaitCursor

         ' Nothing happens unless the button is visible. This is the check that keeps a hidden
         ' screen from opening when the click arrives by another route.
         If btnAdminBoatRegister.Visible Then
            ' If this screen is already open, the click does nothing, so its unsaved state is not
            ' lost by closing and reopening it.
            If NumberInMDIChildList(frmAdminBoatRegister) < 0 Then

               ' Other children are saved and closed before the new one is created, so this screen
               ' opens as the only child.
               SaveDataAndCloseAllMDIForms()            'close other open forms

               frmAdminBoatRegister = New AdminBoatsForm()
               frmAdminBoatRegister.MdiParent = Me
               frmAdminBoatRegister.Show()
               ' Called after Show, so the layout sees the new child. Focus comes last, so the new
               ' screen is the one that ends up active.
               SetupMDIForm()
               frmAdminBoatRegister.Focus()

            End If
         End If

      Catch ex As Exception
         ErrorMessage("MDIform - btnAdminBoatRegister_Click", ex)
      Finally
         Me.Cursor = SaveCursor
      End Try

   End Sub

   Private Sub btnAdminClassRegister_Click(sender As Object, e As EventArgs) Handles btnAdminClassRegister.Click
      Dim SaveCursor As Cursor = Me.Cursor

      Try
         Me.Cursor = Cursors.WaitCursor

         If btnAdminClassRegister.Visible Then
            If NumberInMDIChildList(frmAdminClassRegister) < 0 Then

               SaveDataAndCloseAllMDIForms()         'close other open forms

               frmAdminClassRegister = New AdminClassesForm()
               frmAdminClassRegister.MdiParent = Me
               frmAdminClassRegister.Show()
               SetupMDIForm()
               frmAdminClassRegister.Focus()

            End If
         End If

      Catch ex As Exception
         ErrorMessage("MDIform - btnAdminClassRegister_Click", ex)
      Finally
         Me.Cursor = SaveCursor
      End Try

   End Sub

   ''' <summary>
   ''' One handler serves both the button and the menu item, and it toggles the login. Logging out
   ''' first saves and closes every child, because those screens may need administrator rights.
   ''' </summary>
   Private Sub btnAdminLogin_Click(sender As Object, e As EventArgs) Handles btnAdminLogin.Click, msiAdminLogin.Click
      Dim SaveCursor As Cursor = Me.Cursor

      Try
         Me.Cursor = Cursors.WaitCursor

         If MyState.AdminLoggedIn Then

            SaveDataAndCloseAllMDIForms()      'close other open forms  

            MyState.AdminLoggedIn = False
            SetupMDIForm()
         Else
            ' LoginAdmin may leave AdminLoggedIn False, for example if the login is cancelled or
            ' fails. In that case neither message below is shown.
            LoginAdmin()
            SetupMDIForm()
         End If

         If MyState.AdminLoggedIn AndAlso Not MyState.IsDataLoaded Then
            MessageBox.Show(String.Format("Thank you for loggin in as the administrator.{0}", vbCrLf) +
               String.Format("However you have not yet loaded any data.{0}", vbCrLf) &
               "Please open the File menu and load a data file, or open a new one.",
               State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
         ElseIf MyState.AdminLoggedIn AndAlso MyState.MyHRRDB.tblHcaps.ContainsProvisionals Then
            MessageBox.Show("There are provisional boat registry entries made by race officers." _
                          & vbCrLf & "You may want to open the Boat Register to review them.",
               State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
         End If

      Catch ex As Exception
         ErrorMessage("MDIform - btnAdminLogin_Click", ex)
      Finally
         Me.Cursor = SaveCursor
      End Try

   End Sub

   Private Sub btnAdminRaceSchedule_Click(sender As Object, e As EventArgs) Handles btnAdminRaceSchedule.Click
      Dim SaveCursor As Cursor = Me.Cursor

      Try
         Me.Cursor = Cursors.WaitCursor

         If btnAdminRaceSchedule.Visible Then
            If NumberInMDIChildList(frmAdminRaceSchedule) < 0 Then

               SaveDataAndCloseAllMDIForms()      'close other open forms  

               frmAdminRaceSchedule = New AdminScheduleForm()
               frmAdminRaceSchedule.MdiParent = Me
               frmAdminRaceSchedule.Show()
               SetupMDIForm()
               frmAdminRaceSchedule.Focus()

            End If
         End If

      Catch ex As Exception
         ErrorMessage("MDIform - btnAdminRaceSchedule_Click", ex)
      Finally
         Me.Cursor = SaveCursor
      End Try

   End Sub

   Private Sub btnAdminReviewDate_Click(sender As Object, e As EventArgs) Handles btnAdminReviewDate.Click
      Dim SaveCursor As Cursor = Me.Cursor

      Try
         Me.Cursor = Cursors.WaitCursor

         If btnAdminReviewDate.Visible Then
            If NumberInMDIChildList(frmAdminReviewByDate) < 0 Then

               SaveDataAndCloseAllMDIForms()      'close other open forms  

               frmAdminReviewByDate = New AdminReviewByDateForm()
               frmAdminReviewByDate.MdiParent = Me
               frmAdminReviewByDate.Show()
               SetupMDIForm()
               frmAdminReviewByDate.Focus()

            End If
         End If

      Catch ex As Exception
         ErrorMessage("MDIform - btnAdminReviewDate_Click", ex)
      Finally
         Me.Cursor = SaveCursor
      End Try

   End Sub

   Private Sub btnAdminReviewSeries_Click(sender As Object, e As EventArgs) Handles btnAdminReviewSeries.Click
      Dim SaveCursor As Cursor = Me.Cursor

      Try
         Me.Cursor = Cursors.WaitCursor

         If btnAdminReviewSeries.Visible Then
            If NumberInMDIChildList(frmAdminReviewBySeries) < 0 Then

               SaveDataAndCloseAllMDIForms()      'close other open forms    

               frmAdminReviewBySeries = New AdminReviewBySeriesForm()
               frmAdminReviewBySeries.MdiParent = Me
               frmAdminReviewBySeries.Show()
               SetupMDIForm()
               frmAdminReviewBySeries.Focus()

            End If
         End If

      Catch ex As Exception
         ErrorMessage("MDIform - btnAdminReviewSeries_Click", ex)
      Finally
         Me.Cursor = SaveCursor
      End Try

   End Sub

   Private Sub btnAdminSetup_Click(sender As Object, e As EventArgs) Handles btnAdminSetup.Click
      Dim SaveCursor As Cursor = Me.Cursor

      Try
         Me.Cursor = Cursors.WaitCursor

         If btnAdminSetup.Visible Then
            If NumberInMDIChildList(frmAdminSetup) < 0 Then

               SaveDataAndCloseAllMDIForms()      'close other open forms

               frmAdminSetup = New AdminSetupForm()
               frmAdminSetup.MdiParent = Me
               frmAdminSetup.Show()
               SetupMDIForm()
               frmAdminSetup.Focus()

            End If
         End If

      Catch ex As Exception
         ErrorMessage("MDIform - btnAdminSetup_Click", ex)
      Finally
         Me.Cursor = SaveCursor
      End Try

   End Sub

   Private Sub btnAdminTandemSeries_Click(sender As Object, e As EventArgs) Handles btnAdminTandemSeries.Click
      Dim SaveCursor As Cursor = Me.Cursor

      Try
         Me.Cursor = Cursors.WaitCursor

         If btnAdminTandemSeries.Visible Then
            If NumberInMDIChildList(frmAdminTandemSeries) < 0 Then

               SaveDataAndCloseAllMDIForms()            'close other open forms

               frmAdminTandemSeries = New AdminTandemForm()
               frmAdminTandemSeries.MdiParent = Me
               frmAdminTandemSeries.Show()
               SetupMDIForm()
               frmAdminTandemSeries.Focus()

            End If
         End If

      Catch ex As Exception
         ErrorMessage("MDIform - btnAdminTandemSeries_Click", ex)
      Finally
         Me.Cursor = SaveCursor
      End Try

   End Sub

#End Region

#Region " ANALYSE "

   Private Sub btnAnalyseHandicaps_Click(sender As Object, e As EventArgs) Handles btnAnalyseHandicaps.Click
      Dim SaveCursor As Cursor = Me.Cursor

      Try
         Me.Cursor = Cursors.WaitCursor

         If btnAnalyseHandicaps.Visible Then
            If NumberInMDIChildList(frmAnalyseHandicaps) < 0 Then

               SaveDataAndCloseAllMDIForms()      'close other open forms   

               frmAnalyseHandicaps = New AnalyseHandicapsSummaryForm()
               frmAnalyseHandicaps.MdiParent = Me
               frmAnalyseHandicaps.Show()
               SetupMDIForm()
               frmAnalyseHandicaps.Focus()

            End If
         End If

      Catch ex As Exception
         ErrorMessage("MDIform - btnAnalyseHandicaps_Click", ex)
      Finally
         Me.Cursor = SaveCursor
      End Try

   End Sub

   Private Sub btnAnalyseTurnouts_Click(sender As Object, e As EventArgs) Handles btnAnalyseTurnouts.Click
      Dim SaveCursor As Cursor = Me.Cursor

      Try
         Me.Cursor = Cursors.WaitCursor

         If btnAnalyseTurnouts.Visible Then
            If NumberInMDIChildList(frmAnalyseTurnouts) < 0 Then

               SaveDataAndCloseAllMDIForms()      'close other open forms

               frmAnalyseTurnouts = New AnalyseTurnoutForm()
               frmAnalyseTurnouts.MdiParent = Me
               frmAnalyseTurnouts.Show()
               SetupMDIForm()
               frmAnalyseTurnouts.Focus()

            End If
         End If

      Catch ex As Exception
         ErrorMessage("MDIform - btnAnalyseTurnouts_Click", ex)
      Finally
         Me.Cursor = SaveCursor
      End Try

   End Sub

#End Region

#Region " RUN RACES "

   ''' <summary>
   ''' Unlike the other buttons, this handler shows the race officer login before anything else, and
   ''' it sets the wait cursor only after OK.
   ''' </summary>
   Private Sub btnROChooseRaces_Click(sender As Object, e As EventArgs) Handles btnROChooseRaces.Click
      Dim SaveCursor As Cursor = Me.Cursor

      Try
         Dim LoginDlg As New LoginRODialogue
         ' The dialogue is pre-filled with the last officer name and wind, and the values entered
         ' are written back on OK. They are updated even when the Choose Races screen is already
         ' open.
         LoginDlg.ROName = MyState.ROname
         LoginDlg.Wind = MyState.Wind

         Using LoginDlg
            If LoginDlg.ShowDialog() = DialogResult.OK Then
               Me.Cursor = Cursors.WaitCursor
               MyState.ROname = LoginDlg.ROName
               MyState.Wind = LoginDlg.Wind

               If btnROChooseRaces.Visible Then
                  If NumberInMDIChildList(frmROChooseRaces) < 0 Then

                     SaveDataAndCloseAllMDIForms()         'close other open forms

                     ' The new screen is given the most recent date that has races, taken from the
                     ' loaded database.
                     frmROChooseRaces = New ROChooseRacesForm(MyState.MyHRRDB.tblRaces.GetMostRecentDateWithRaces())
                     frmROChooseRaces.MdiParent = Me
                     frmROChooseRaces.Show()
                     SetupMDIForm()
                     frmROChooseRaces.Focus()

                  End If
               End If

            End If
         End Using

      Catch ex As Exception
         ErrorMessage("MDIform - btnROChooseRaces_Click", ex)
      Finally
         Me.Cursor = SaveCursor
      End Try
   End Sub

#End Region

#Region " ONLINE SERVICE "

   Private Sub btnUploadToCRS_Click(sender As Object, e As EventArgs) Handles btnUploadToCRS.Click
      Dim SaveCursor As Cursor = Me.Cursor

      Try
         Me.Cursor = Cursors.WaitCursor

         If btnUploadToCRS.Visible Then
            If NumberInMDIChildList(frmCRSSeriesForm) < 0 Then

               ' A nonzero CRS_DSKey means a result set has been chosen. With 0, the user only
               ' gets the message below.
               If State.CRS_DSKey <> 0 Then

                  ' Cursor.Current is separate from Me.Cursor, so it is saved and restored on its
                  ' own around the network calls.
                  Dim CheckCursor As Cursor = Cursor.Current

                  Try
                     Cursor.Current = Cursors.WaitCursor

                     'First test the connection
                     Dim strTestConnect As String = MyState.MyCRS.TestConnection()

                     ' TestConnection returns "OK" on success, compared here without regard to
                     ' case. Any other text is an explanation, and it is shown to the user as it
                     ' stands.
                     If String.Compare(strTestConnect, "OK", True) = 0 Then
                        'Connection OK

                        'Now check whether we have already logged in the club. If not, do it here.
                        MyState.CRS_ClubKey = MyState.MyCRS.LoginClub(State.CRS_LoginName, State.CRS_Password)

                        ' A key of zero or below is treated as a failed club login. The message
                        ' then changes depending on whether the administrator is logged in.
                        If MyState.CRS_ClubKey <= 0 Then
                           Dim strAnswer As String = String.Format("Could not log in your club.{0}{0}", vbCrLf)

                           If MyState.AdminLoggedIn Then
                              strAnswer += "Please go to Setup, open the Online Service tab to put in your club login details."
                           Else
                              strAnswer += "Please log in as Administrator, go to Setup and open the Online Service tab to put in your club login details."
                           End If
                           MessageBox.Show(strAnswer, State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                           SaveDataAndCloseAllMDIForms()            'close other open forms

                           frmCRSSeriesForm = New CRS_SeriesForm(State.CRS_DSKey)
                           frmCRSSeriesForm.MdiParent = Me
                           frmCRSSeriesForm.Show()
                           SetupMDIForm()
                           frmCRSSeriesForm.Focus()
                        End If

                     Else
                        MessageBox.Show(strTestConnect, State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                     End If

                  Finally
                     Cursor.Current = CheckCursor
                  End Try

               Else
                  ' The advice matches the user's role: only the administrator can reach Setup
                  ' directly.
                  Dim strAnswer As String = String.Format("You need to choose a result set to hold your data.{0}{0}", vbCrLf)
                  If MyState.AdminLoggedIn Then
                     strAnswer += "Please go to Setup and open the Online Services tab to choose a result set."
                  Else
                     strAnswer += "Please log in as Administrator, go to Setup and open the Online Services tab to choose a result set."
                  End If
                  MessageBox.Show(strAnswer,
                     State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

               End If
            End If
         End If

      Catch wcex As System.Net.WebException
         ' Web errors from TestConnection or LoginClub are caught before the general handler, so
         ' the user sees a server-contact message instead of the method name.
         ErrorMessage(String.Format("There is a problem contacting the RENDALOR Club Results server.{0}" +
            "Please try again later.", vbCrLf), wcex)
      Catch ex As Exception
         ErrorMessage("MDIform - btnUploadToCRS_Click", ex)
      Finally
         Me.Cursor = SaveCursor
      End Try
   End Sub

   Private Sub btnUploadToSailracer_Click(sender As Object, e As EventArgs) Handles btnUploadToSailracer.Click
      Dim SaveCursor As Cursor = Me.Cursor

      Try
         Me.Cursor = Cursors.WaitCursor

         If btnUploadToSailracer.Visible Then
            If NumberInMDIChildList(frmUploadSailRacer) < 0 Then

               SaveDataAndCloseAllMDIForms()            'close other open forms
               ' The same open sequence as the admin buttons, with no extra checks before the
               ' upload screen is created.
               frmUploadSailRacer = New SR_UploadForm2()
               frmUploadSailRacer.MdiParent = Me
               frmUploadSailRacer.Show()
               SetupMDIForm()
               frmUploadSailRacer.Focus()

            End If
         End If

      Catch ex As Exception
         ErrorMessage("MDIform - btnUploadToSailracer_Click", ex)
      Finally
         Me.Cursor = SaveCursor
      End Try
   End Sub

#End Region

#Region " BROSE WEBSITE "

   Private Sub btnMakeWebSite_Click(sender As Object, e As EventArgs) Handles btnMakeWebSite.Click
      Dim SaveCursor As Cursor = Me.Cursor

      Try
         Me.Cursor = Cursors.WaitCursor

         If btnMakeWebSite.Visible Then
            If NumberInMDIChildList(frmWeb_MakeWebSite) < 0 Then

               SaveDataAndCloseAllMDIForms()      'close other open forms
               frmWeb_MakeWebSite = New Web_MakeSiteForm()
               frmWeb_MakeWebSite.MdiParent = Me
               frmWeb_MakeWebSite.Show()
               SetupMDIForm()
               frmWeb_MakeWebSite.Focus()

            End If
         End If

      Catch ex As Exception
         ErrorMessage("MDIform - btnMakeWebSite_Click", ex)
      Finally
         Me.Cursor = SaveCursor
      End Try

   End Sub

#End Region

#Region "Button Helpers"

   ''' <summary>
   ''' Set the arrows to 0, 1 or 2, depending on whether or not the form is (respectively) not open,
   ''' open or active
   ''' </summary>
   ''' <param name="NowActiveForm">The child form that is active. May be nothing. </param>
   Private Sub SetButtonArrows(ByVal NowActiveForm As Form)
      ' Every arrow button in the panel starts at Off. Only open children are then raised to
      ' Filled or Outline, so buttons for closed screens stay Off.
      For Each c As Control In tlpLeft.Controls
         If TypeOf c Is UserControls.RENDALORButton Then
            DirectCast(c, UserControls.RENDALORButton).ArrowWeight = UserControls.RENDALORButton.ArrowWt.Off
         End If
      Next

      If NowActiveForm IsNot Nothing Then

         'Set the arrow for the currently active form to Look Bold
         If NowActiveForm Is frmROChooseRaces Then
            btnROChooseRaces.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Filled
         ElseIf NowActiveForm Is frmAdminClassRegister Then
            btnAdminClassRegister.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Filled
         ElseIf NowActiveForm Is frmAdminBoatRegister Then
            btnAdminBoatRegister.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Filled
         ElseIf NowActiveForm Is frmAdminRaceSchedule Then
            btnAdminRaceSchedule.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Filled
         ElseIf NowActiveForm Is frmAdminTandemSeries Then
            btnAdminTandemSeries.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Filled
         ElseIf NowActiveForm Is frmAdminReviewBySeries Then
            btnAdminReviewSeries.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Filled
         ElseIf NowActiveForm Is frmAdminReviewByDate Then
            btnAdminReviewDate.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Filled
         ElseIf NowActiveForm Is frmAdminSetup Then
            btnAdminSetup.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Filled
         ElseIf NowActiveForm Is frmCRSSeriesForm Then
            btnUploadToCRS.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Filled
         ElseIf NowActiveForm Is frmWeb_MakeWebSite Then
            btnMakeWebSite.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Filled
         ElseIf NowActiveForm Is frmUploadSailRacer Then
            btnUploadToSailracer.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Filled
         ElseIf NowActiveForm Is frmAnalyseTurnouts Then
            btnAnalyseTurnouts.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Filled
         ElseIf NowActiveForm Is frmAnalyseHandicaps Then
            btnAnalyseHandicaps.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Filled
         End If

         ' With one child or none, only the Filled arrow set above is changed from Off.
         If MdiChildren.Length > 1 Then

            'Set the arrow for the most recently used form to Look Plain
            Dim listplain As New List(Of Form)
            Dim formPenultimate As Form = Nothing


            'Find the most recently active form (apart from the current one)
            If MdiChildren(MdiChildren.Length - 1) IsNot NowActiveForm Then
               ' The last entry of MdiChildren is left out of the outline list unless it is the
               ' active form, so its button stays Off. For children [A, B, C] with B active, A
               ' gets Outline, B gets Filled and C stays Off. With C active, A and B both get
               ' Outline.
               formPenultimate = MdiChildren(MdiChildren.Length - 1)
            End If

            'List all the others, excluding this and the current form
            For Each f As Form In MdiChildren
               If f IsNot NowActiveForm AndAlso f IsNot formPenultimate Then
                  listplain.Add(f)
               End If
            Next

            'Set them all to plain
            If listplain.Contains(frmROChooseRaces) Then
               btnROChooseRaces.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Outline
            End If
            If listplain.Contains(frmAdminClassRegister) Then
               btnAdminClassRegister.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Outline
            End If
            If listplain.Contains(frmAdminBoatRegister) Then
               btnAdminBoatRegister.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Outline
            End If
            If listplain.Contains(frmAdminRaceSchedule) Then
               btnAdminRaceSchedule.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Outline
            End If
            If listplain.Contains(frmAdminTandemSeries) Then
               btnAdminTandemSeries.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Outline
            End If
            If listplain.Contains(frmAdminReviewBySeries) Then
               btnAdminReviewSeries.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Outline
            End If
            If listplain.Contains(frmAdminReviewByDate) Then
               btnAdminReviewDate.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Outline
            End If
            If listplain.Contains(frmAdminSetup) Then
               btnAdminSetup.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Outline
            End If
            If listplain.Contains(frmCRSSeriesForm) Then
               btnUploadToCRS.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Outline
            End If
            If listplain.Contains(frmWeb_MakeWebSite) Then
               btnMakeWebSite.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Outline
            End If
            If listplain.Contains(frmUploadSailRacer) Then
               btnUploadToSailracer.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Outline
            End If
            If listplain.Contains(frmAnalyseTurnouts) Then
               btnAnalyseTurnouts.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Outline
            End If
            If listplain.Contains(frmAnalyseHandicaps) Then
               btnAnalyseHandicaps.ArrowWeight = UserControls.RENDALORButton.ArrowWt.Outline
            End If

         End If
      End If

      ' Refresh forces the panel to repaint at once, so the new arrows appear without waiting for
      ' the next paint.
      tlpLeft.Refresh()
   End Sub

#End Region

#End Region

#Region " DEBUG "

   Private Shared Function GenerateTestName() As String
      Dim ar(4) As String
      ar(0) = "Abc"
      ar(1) = "Abcdefg"
      ar(2) = "Abcdefg hijklmn"
      ar(3) = "Abcdefghijk lmnopqrstuvwxyz"
      ar(4) = "Abcdefghijklmnopqrstuvwxyz1234567890"

      ' Rnd is below 1, so the value runs from -0.5 to just under 4.5, and CInt rounds half to
      ' even. For example, Rnd 0.3 gives 1.0, which is index 1. The ends -0.5 and 4.5 round to 0
      ' and 4, so the index stays within the five entries.
      Dim n As Integer = CInt((Rnd() * ar.Length) - 0.5)

      Return ar(n)
   End Function

   Private Sub msiDebug_ShowRecentFiles_Click(sender As Object, e As EventArgs) Handles msiDebug_ShowRecentFiles.Click

      Dim strFiles As String = String.Format("Recent files:{0}", vbCrLf)
      ' RecentFiles holds one semicolon-separated string. Each entry is trimmed and shown on its
      ' own line, and an empty setting gives a single blank line.
      For Each strFile As String In State.MySettings.RecentFiles.Split(";"c)
         strFiles += Trim(strFile) & vbCrLf
      Next

      MessageBox.Show(strFiles, "Debug", MessageBoxButtons.OK, MessageBoxIcon.Information)

   End Sub

   Private Sub msiDebug_ShowWelcome_Click(sender As Object, e As EventArgs) Handles msiDebug_ShowWelcome.Click
      Try
         ' Shows the same welcome dialogue as first use, but leaves IsFirstUse and the club name
         ' unchanged.
         Using f As New WelcomeDialogue
            f.ShowDialog()
         End Using

      Catch ex As Exception
         ErrorMessage("msiDebug_ShowWelcome_Click", ex)
      End Try
   End Sub

#End Region

End Class
