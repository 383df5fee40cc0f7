' Lets an administrator edit application-wide settings held on State and the default scoring
' tables held in MyState.MyHRRDB, grouped on the tabs of tcSetup. Load copies State into the
' controls, binds the grids to MyRefTables and MyHRRDB, and reopens the tab recorded in
' State.SetupTab. FormClosing writes the controls back to State and records the current tab.
' Changing tab drives the middle toolbar button and the help keyword through SetupForm, and
' entering the online tab starts logins when credentials are filled in. The sender address, admin
' password and logo paths are written to State at once by their own handlers, not on close.
Imports RENDALOR.TALTETO.BL
Imports System.Text

Partial Public Class AdminSetupForm
    Inherits MDIChildBaseForm

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        dgvScoring.AutoGenerateColumns = False
        LoggedIn = False

    End Sub

#Region "Form events"
    ''' <summary>
    ''' Every setting edited on the form is copied back to State here, so closing by any route saves
    ''' them. Any exception stops the remaining assignments and is only reported.
    ''' </summary>
    Private Sub AdminSetupForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The button caption is only taken as an address when it contains "@". The "Set email
            ' address" prompt shown by Load for an empty address fails this test, so it is never
            ' saved as an address.
            If btnEmailFrom.Text.Contains("@") Then State.EmailFromAddress = btnEmailFrom.Text
            State.AllowAnalysis = chkAllowAnalysis.Checked
            State.AllowCRS = chkAllowUploadCRS.Checked
            State.AllowExcelInput = chkAllowExcelInputOfResults.Checked
            State.AllowROToAddBoats = chkAllowRoToAddBoats.Checked
            State.AllowROToImportHandicaps = chkAllowROToImportHandicaps.Checked
            State.AllowSailRacer = chkAllowUploadSailRacer.Checked
            State.AllowCRS = chkAllowUploadCRS.Checked
            State.AskBeforeSaving = False
            ' The combo holds the enum names added by LoadEmailPolicyCombo, so Parse turns the
            ' selected name back into the enum. With nothing selected the parse throws, and the
            ' settings below are then not written.
            State.CRS_EmailPolicy = DirectCast([Enum].Parse(GetType(RENDALORBase.CRSEmailsToSend), cmbCRSEmailPolicy.SelectedItem), RENDALORBase.CRSEmailsToSend)
            State.ClubName = Trim(txtClubName.Text)
            ' Load selects this combo by the enum's Integer value, and the value read back here is
            ' cast to the enum again.
            State.DefaultScoringSystem = DirectCast(cmbScoring.SelectedValue, RENDALORBase.ScoringSystem)
            State.EmailCopyAddresses = Misc.GetEmailAddressList(txtCopyEmails.Text)
            State.IncludeSeriesPointsInSingleResults = chkIncludeSeriesPoints.Checked
            State.UseStopWatch = chkStopWatch.Checked
            State.ShowTimeToWin = chkShowTimeToWin.Checked
            State.RYAPY_ClubID = Trim(txtRYAPY_ClubID.Text)
            State.RYAPY_ClubPassword = Trim(txtRYAPYClubPassword.Text)
            State.SailRacerLogin = txtSRLogin.Text
            State.SailRacerPassword = txtSRPassword.Text
            TakeTypedNumbers(nudMinGoodPerformers, nudPoorPerfThreshold)
            State.AnalyseHcaps_MinGoodPerformers = nudMinGoodPerformers.Value
            State.AnalyseHcaps_PoorPerfThreshold = nudPoorPerfThreshold.Value
            State.AnalyseHcaps_UseTopThirds = chkUseTopTwoThirds.Checked
            State.AnalyseHcaps_IncludeTandem = chkIncludeTandemSeries.Checked
            ' The threshold is copied to MyHRRDB as well as to State, so both hold the same figure
            ' after close.
            MyState.MyHRRDB.thresholdPoorPerformer = nudPoorPerfThreshold.Value
            ' Maps the open tab to enum_SetupTab for Load's Select Case to reverse next time. Any
            ' other tab leaves State.SetupTab unchanged.
            If tcSetup.SelectedTab Is tpBasicSetup Then
                State.SetupTab = enum_SetupTab.BasicPage
            ElseIf tcSetup.SelectedTab Is tpAnalysis Then
                State.SetupTab = enum_SetupTab.HcapAnalysispage
            ElseIf tcSetup.SelectedTab Is tpOnline Then
                State.SetupTab = enum_SetupTab.OnlineServicesPage
            ElseIf tcSetup.SelectedTab Is tpScoring Then
                State.SetupTab = enum_SetupTab.DefaultScoringPage
            ElseIf tcSetup.SelectedTab Is tpSelFlags Then
                State.SetupTab = enum_SetupTab.SelectionFlagpage
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminSetupForm - AdminSetupForm_FormClosing", ex)
        End Try
    End Sub

    Private Sub AdminSetupForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Changes already pending are accepted first, so only edits made while this form is
            ' open remain pending.
            MyState.MyHRRDB.AcceptChanges()
            ' The combo must be filled before its SelectedItem is set by name further down, or no
            ' item would match.
            LoadEmailPolicyCombo()
            txtClubName.Text = State.ClubName
            txtRYAPY_ClubID.Text = State.RYAPY_ClubID
            txtRYAPYClubPassword.Text = State.RYAPY_ClubPassword
            chkAllowAnalysis.Checked = State.AllowAnalysis
            chkAllowUploadCRS.Checked = State.AllowCRS
            chkAllowUploadSailRacer.Checked = State.AllowSailRacer
            chkStopWatch.Checked = State.UseStopWatch
            chkIncludeSeriesPoints.Checked = State.IncludeSeriesPointsInSingleResults
            chkAllowExcelInputOfResults.Checked = State.AllowExcelInput
            chkAllowRoToAddBoats.Checked = State.AllowROToAddBoats
            chkAllowROToImportHandicaps.Checked = State.AllowROToImportHandicaps
            chkShowTimeToWin.Checked = State.ShowTimeToWin
            ' An empty stored address shows a prompt instead of a blank caption.
            btnEmailFrom.Text = If(String.Compare(State.EmailFromAddress, String.Empty) = 0, "Set email address", State.EmailFromAddress)
            txtCopyEmails.Text = Misc.GetEmailAddressString(State.EmailCopyAddresses)
            cmbCRSEmailPolicy.SelectedItem = System.Enum.GetName(GetType(RENDALORBase.CRSEmailsToSend), State.CRS_EmailPolicy)
            txtSRLogin.Text = State.SailRacerLogin
            txtSRPassword.Text = State.SailRacerPassword
            SeriesSwitchesControl1.Switches = State.DefaultSeriesSwitches
            btnStartSequence.Text = State.DefaultStartSequence
            btnTimeLimit.Text = State.DefaultTimeLimit
            ' The instruction texts are RTF files embedded in the assembly and loaded by resource
            ' name.
            rtbInstructionsSeriesSettings.LoadFile(Misc.GetManifestResourceStream("RENDALOR.TALTETO.UI.AdminSetupNewSeriesInstructions.rtf"), RichTextBoxStreamType.RichText)
            txtCRSLogin.Text = State.CRS_LoginName
            txtCRSPwd.Text = State.CRS_Password
            txtSRLogin.Text = State.SailRacerLogin
            txtSRPassword.Text = State.SailRacerPassword
            nudMinGoodPerformers.Value = State.AnalyseHcaps_MinGoodPerformers
            nudPoorPerfThreshold.Value = State.AnalyseHcaps_PoorPerfThreshold
            chkUseTopTwoThirds.Checked = State.AnalyseHcaps_UseTopThirds
            chkIncludeTandemSeries.Checked = State.AnalyseHcaps_IncludeTandem
            SetDataSources()
            ' Selected once the combo has its list, and by the number its list holds.
            cmbScoring.SelectedValue = CInt(State.DefaultScoringSystem)
            SetupImageInfo()
            rtbCRSInstructions.LoadFile(Misc.GetManifestResourceStream("RENDALOR.TALTETO.UI.CRSInstructions.rtf"), RichTextBoxStreamType.RichText)
            rtbCRSAdmin.LoadFile(Misc.GetManifestResourceStream("RENDALOR.TALTETO.UI.CRSAdmin.rtf"), RichTextBoxStreamType.RichText)
            rtbSailRacer.LoadFile(Misc.GetManifestResourceStream("RENDALOR.TALTETO.UI.SRInstructions.rtf"), RichTextBoxStreamType.RichText)
            rtbSailRacer2.LoadFile(Misc.GetManifestResourceStream("RENDALOR.TALTETO.UI.SRInstructions2.rtf"), RichTextBoxStreamType.RichText)
            ' Sets the middle button and help keyword for the tab open now. Setting a different
            ' tab below raises SelectedIndexChanged, which calls SetupForm again.
            SetupForm()
            ' Restoring the online tab also starts its automatic logins through
            ' SelectedIndexChanged. It is restored only when a connection is detected, otherwise
            ' the basic tab opens.
            Select Case State.SetupTab
                Case enum_SetupTab.none ' eg. before DB is set up
                    tcSetup.SelectedTab = tpBasicSetup
                Case enum_SetupTab.BasicPage
                    tcSetup.SelectedTab = tpBasicSetup
                Case enum_SetupTab.DefaultScoringPage
                    tcSetup.SelectedTab = tpScoring
                Case enum_SetupTab.HcapAnalysispage
                    tcSetup.SelectedTab = tpAnalysis
                Case enum_SetupTab.OnlineServicesPage
                    If MyState.IsConnectedToInternet Then
                        tcSetup.SelectedTab = tpOnline
                    Else
                        tcSetup.SelectedTab = tpBasicSetup
                    End If
                Case enum_SetupTab.SelectionFlagpage
                    tcSetup.SelectedTab = tpSelFlags
            End Select
        Catch ex As Exception
            Misc.ErrorMessage("AdminSetupForm - AdminSetupForm_Load", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Acts on whichever tab is open, matching the captions SetupForm gives the button. No action
    ''' is taken unless the user confirms with OK.
    ''' </summary>
    Protected Overrides Sub btnBaselineMiddle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If tcSetup.SelectedTab Is tpSelFlags Then
                If MessageBox.Show("This will clear all the selection flag meanings.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
                    MyState.MyHRRDB.tblSelections.ClearMeanings()
                End If
            ElseIf tcSetup.SelectedTab Is tpAnalysis Then
                If MessageBox.Show("Reset to the default numbers.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
                    ' Only the controls are reset here. State takes the values when the page is
                    ' validated or the form closes. chkIncludeTandemSeries is not reset.
                    nudPoorPerfThreshold.Value = State.AnalyseHcaps_PoorPerfThresholdDefault
                    nudMinGoodPerformers.Value = State.AnalyseHcaps_MinGoodPerformersDefault
                    chkUseTopTwoThirds.Checked = False
                End If
            ElseIf tcSetup.SelectedTab Is tpScoring Then
                If MessageBox.Show("Reset to commonly used numbers.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
                    ' State is reset first, and then the controls are reloaded from it because
                    ' they do not follow State by themselves. The discard and score-base tables
                    ' are refilled in the database as well.
                    State.ResetDefaultScoring()
                    cmbScoring.SelectedValue = CInt(State.DefaultScoringSystem)
                    SeriesSwitchesControl1.Switches = State.DefaultSeriesSwitches
                    btnStartSequence.Text = State.DefaultStartSequence
                    btnTimeLimit.Text = State.DefaultTimeLimit
                    MyState.MyHRRDB.tblDefaultDiscards.FillDefault()
                    MyState.MyHRRDB.tblDefaultScoreBase.FillToRRSDefault()
                End If
            End If
        Catch ex As Exception
            Misc.ErrorMessage("btnBaselineMiddle_Click", ex)
        End Try

    End Sub

    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Database changes are accepted before Close. Close raises FormClosing, which writes the
        ' control values to State, and then the base handler runs.
        MyState.MyHRRDB.RENDALORAcceptChanges()
        Me.Close()
        MyBase.btnBaselineRight_Click(sender, e)
    End Sub

    Private Sub LoadEmailPolicyCombo()
        ' Add the items to the combo (important that they are in this order)
        Me.cmbCRSEmailPolicy.Items.Clear()
        ' The items are names, not values, so SelectedItem is a String. Load converts the stored
        ' enum with GetName and FormClosing converts back with Enum.Parse.
        For Each en As String In System.Enum.GetNames(GetType(RENDALORBase.CRSEmailsToSend))
            cmbCRSEmailPolicy.Items.Add(en)
        Next
    End Sub

    Private Sub msiClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiClose.Click
        Try
            ' Routes the menu command through the right button, so it takes the same
            ' accept-and-close path.
            Me.btnBaselineRight.PerformClick()
        Catch ex As Exception
            Misc.ErrorMessage("msiClose_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lookup lists come from MyRefTables and the editable default tables from MyHRRDB.
    ''' </summary>
    Private Sub SetDataSources()
        Me.bsScoreBaseDescriptions.DataSource = MyState.MyRefTables
        Me.bsResultStatus.DataSource = MyState.MyRefTables
        Me.bsScoringSystem.DataSource = MyState.MyRefTables
        Me.bsDefaultDiscards.DataSource = MyState.MyHRRDB
        Me.bsDefaultScoreBase.DataSource = MyState.MyHRRDB
        Me.bsSelFlags.DataSource = MyState.MyHRRDB
        ' Mono drops the designer's DataMember when the design-time DataSource is a type, so the
        ' tables are named again here; then they are sorted (Mono sorts only a real list).
        Me.bsScoreBaseDescriptions.DataMember = "refScoreBaseDescriptions"
        Me.bsResultStatus.DataMember = "refResultStatus"
        Me.bsScoringSystem.DataMember = "refScoringSystem"
        Me.bsDefaultDiscards.DataMember = "tblDefaultDiscards"
        Me.bsDefaultScoreBase.DataMember = "tblDefaultScoreBase"
        Me.bsSelFlags.DataMember = "tblSelections"
        ' Each list is sorted by its key column. The discard defaults are sorted by RacesSailed.
        Me.bsScoreBaseDescriptions.Sort = "ScoreBaseKey"
        Me.bsResultStatus.Sort = "StatusKey"
        Me.bsScoringSystem.Sort = "ScoreSystemKey"
        Me.bsDefaultDiscards.Sort = "RacesSailed"
        Me.bsDefaultScoreBase.Sort = "StatusKey"
        Me.bsSelFlags.Sort = "SelFlag"
    End Sub

    ''' <summary>
    ''' The basic and online tabs hide the middle button, since btnBaselineMiddle_Click has no
    ''' branch for them. The help keyword follows the tab through HelpKeyword.
    ''' </summary>
    Private Sub SetupForm()
        MDIform.HelpProvider1.SetHelpKeyword(MDIform, HelpKeyword)
        If tcSetup.SelectedTab Is tpBasicSetup Then
            btnBaselineMiddle.Visible = False
        ElseIf tcSetup.SelectedTab Is tpAnalysis Then
            btnBaselineMiddle.Text = "Reset"
            btnBaselineMiddle.Visible = True
        ElseIf tcSetup.SelectedTab Is tpOnline Then
            btnBaselineMiddle.Visible = False
        ElseIf tcSetup.SelectedTab Is tpScoring Then
            btnBaselineMiddle.Text = "Reset"
            btnBaselineMiddle.Visible = True
        ElseIf tcSetup.SelectedTab Is tpSelFlags Then
            btnBaselineMiddle.Text = "Clear meanings"
            btnBaselineMiddle.Visible = True
        Else
            btnBaselineMiddle.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the logo paths and images back through State after the handlers below have written the
    ''' paths to State.MySettings. Each None button shows only while its path is non-empty.
    ''' </summary>
    Private Sub SetupImageInfo()

        txtTopRight2.Text = State.TopRightPrintLogoPath
        btnNoneRight.Visible = String.Compare(txtTopRight2.Text, "") <> 0
        txtTopLeft2.Text = State.TopLeftPrintLogoPath
        btnNoneLeft.Visible = String.Compare(txtTopLeft2.Text, "") <> 0
        pbTL.Image = State.TopLeftPrintImage
        pbTR.Image = State.TopRightPrintImage
    End Sub

    ''' <summary>
    ''' Runs for every tab change, including the changes made in Load and in the no-connection
    ''' branch below.
    ''' </summary>
    Private Sub tcSetup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcSetup.SelectedIndexChanged

        SetupForm()
        If Me.tcSetup.SelectedTab Is tpOnline Then
            If MyState.IsConnectedToInternet Then
                ' The automatic logins start only when both boxes of a pair hold text. DoEvents
                ' lets pending window messages, such as the repaint of the new tab, run before the
                ' click handler starts.
                If String.Compare(txtCRSLogin.Text, String.Empty) <> 0 AndAlso String.Compare(txtCRSPwd.Text, String.Empty) <> 0 Then
                    My.Application.DoEvents()
                    btnCRSLogin.PerformClick()
                End If
                If txtSRLogin.Text.Length >= 1 AndAlso txtSRPassword.Text.Length >= 1 Then
                    My.Application.DoEvents()
                    btnSREvents.PerformClick()
                End If
            Else
                MessageBox.Show("Cannot detect an Internet connection, so the Online services tab is unavailable.", My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Moving back to the first tab raises this event again, and that tab needs no
                ' connection.
                tcSetup.SelectedIndex = 0
            End If
        End If
    End Sub

#End Region

#Region "Toolbar"
    ''' <summary>
    ''' Returns an empty string when the selected tab is none of the five listed.
    ''' </summary>
    Public ReadOnly Property HelpKeyword() As String
        Get
            Dim ans As String = String.Empty
            If Me.tcSetup.SelectedTab Is tpBasicSetup Then
                ans = "Setup"
            ElseIf Me.tcSetup.SelectedTab Is tpScoring Then
                ans = "Default Scoring"
            ElseIf Me.tcSetup.SelectedTab Is tpSelFlags Then
                ans = "Setup Selection Flags"
            ElseIf Me.tcSetup.SelectedTab Is tpAnalysis Then
                ans = "Setup Handicap Analysis"
            ElseIf Me.tcSetup.SelectedTab Is tpOnline Then
                ans = "Setup Online Services"
            End If
            Return ans
        End Get
    End Property

    Private Sub miOutput_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles miOutput.DropDownOpening
        ' Checked each time the menu opens, so msiSelFlags appears only while the selection flags
        ' tab is open.
        Me.msiSelFlags.Visible = Me.tcSetup.SelectedTab Is tpSelFlags
    End Sub

#End Region

#Region "Setup analysis"

    ''' <summary>
    ''' Writes the analysis settings to State as soon as the page is validated, so other code sees
    ''' them before the form closes. FormClosing repeats the same steps.
    ''' </summary>
    Private Sub tpAnalysis_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tpAnalysis.Validated
        Try
            TakeTypedNumbers(nudMinGoodPerformers, nudPoorPerfThreshold)
            State.AnalyseHcaps_MinGoodPerformers = nudMinGoodPerformers.Value
            State.AnalyseHcaps_PoorPerfThreshold = nudPoorPerfThreshold.Value
            State.AnalyseHcaps_UseTopThirds = chkUseTopTwoThirds.Checked
            State.AnalyseHcaps_IncludeTandem = chkIncludeTandemSeries.Checked
        Catch ex As Exception
            Misc.ErrorMessage("AdminSetupForm - tpAnalysis_Validated", ex)
        End Try

    End Sub
#End Region

#Region "Admin setup Email"
    Private Sub btnEmailFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmailFrom.Click
        Try
            ' The dialogue is shown only while a connection is detected. Otherwise only a warning
            ' appears.
            If MyState.IsConnectedToInternet Then
                ' dialogue can't be done if you aren't connected
                Using Ed As New EditEmailFromAddressDialogue
                    ' Cancel or an empty address leaves both State and the caption unchanged. The
                    ' new address is saved at once, and because its caption holds an address,
                    ' FormClosing stores it again when it contains "@".
                    If Ed.ShowDialog = Windows.Forms.DialogResult.OK AndAlso String.Compare(Ed.FromEmailAddress, String.Empty) <> 0 Then
                        State.EmailFromAddress = Ed.FromEmailAddress
                        btnEmailFrom.Text = Ed.FromEmailAddress
                    End If

                End Using
            Else
                MessageBox.Show("Since from email addresses need to be verified, you can only set this while you are connected to the Internet." & _
                                String.Format("{0}This computer does not appear to be connected.", vbCrLf), _
                                State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminSetupForm - btnEmailFrom_Click", ex)
        End Try
    End Sub

#End Region

#Region "Admin setup Printing"

    ''' <summary>
    ''' Clearing the path and refreshing through SetupImageInfo also hides this button, because the
    ''' path is now empty.
    ''' </summary>
    Private Sub btnNoneLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoneLeft.Click
        Try
            State.MySettings.TopLeftPrintLogoPath = String.Empty
            SetupImageInfo()
        Catch ex As Exception
            Misc.ErrorMessage("AdminSetupForm - btnNoneLeft_Click", ex)
        End Try
    End Sub

    Private Sub btnNoneRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoneRight.Click
        Try
            State.MySettings.TopRightPrintLogoPath = String.Empty
            SetupImageInfo()
        Catch ex As Exception
            Misc.ErrorMessage("AdminSetupForm - btnNoneRight_Click", ex)
        End Try
    End Sub

#End Region
#Region "Admin setup Clubs and RYA handicap services"

#Region "Change passwords"
    ''' <summary>
    ''' The new password goes to State only when the dialogue returns OK.
    ''' </summary>
    Private Sub btnSetAdminPwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetAdminPwd.Click
        Try
            Using pwd As New SetAdminPasswordDialogue
                If pwd.ShowDialog = Windows.Forms.DialogResult.OK Then
                    State.AdminPassword = pwd.Password
                End If
            End Using
        Catch ex As Exception
            Misc.ErrorMessage("AdminSetupForm - btnSetAdminPwd_Click", ex)
        End Try
    End Sub
#End Region

#Region "Admin setup - logos (printing)"

    ''' <summary>
    ''' The file dialogue opens at the current path. Cancel leaves the stored path and display as
    ''' they are.
    ''' </summary>
    Private Sub btnTopLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeftBrowse.Click
        Try
            OpenFileDialog1.FileName = txtTopLeft2.Text
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                State.MySettings.TopLeftPrintLogoPath = OpenFileDialog1.FileName
                SetupImageInfo()
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminSetupForm - btnTopLeft_Click", ex)
        End Try
    End Sub

    Private Sub btnTopRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRightBrowse.Click
        Try
            OpenFileDialog1.FileName = txtTopRight2.Text
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                State.MySettings.TopRightPrintLogoPath = OpenFileDialog1.FileName
                SetupImageInfo()
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminSetupForm - btnTopRight_Click", ex)
        End Try
    End Sub

#End Region

#Region "CRS"

    ''' <summary>
    ''' Besides returning the selected result set, this records its DSKey in State. With nothing
    ''' selected it returns Nothing and leaves State untouched.
    ''' </summary>
    Private Function GetSelectedResultSet() As ResultSetDetails
        Dim res As ResultSetDetails
        If Me.cmbCRSResultSets.SelectedItem IsNot Nothing Then
            res = CType(Me.cmbCRSResultSets.SelectedItem, ResultSetDetails)
            State.CRS_DSKey = res.DSKey
        Else
            res = Nothing
        End If
        Return res
    End Function

    ''' <summary>
    ''' Trims both boxes and writes the trimmed text back to them. LoginClub is only called when
    ''' both are non-empty. A key above zero counts as success and is kept in MyState.CRS_ClubKey.
    ''' Zero or a negative key returns False and keeps the previous club key.
    ''' </summary>
    Private Function IsGoodLogin() As Boolean
        Dim ans As Boolean = False
        Me.txtCRSLogin.Text = Trim(txtCRSLogin.Text)
        Me.txtCRSPwd.Text = Trim(txtCRSPwd.Text)
        If String.Compare(txtCRSLogin.Text, String.Empty) <> 0 AndAlso String.Compare(txtCRSPwd.Text, String.Empty) <> 0 Then
            ' only try if you have a code
            Dim ClubKey As Integer
            ClubKey = MyState.MyCRS.LoginClub(txtCRSLogin.Text, txtCRSPwd.Text)
            If ClubKey > 0 Then
                MyState.CRS_ClubKey = ClubKey
                ans = True
            End If
        End If
        Return ans
    End Function

    ''' <summary>
    ''' Rebuilds the result-set combo from the club's data and returns how many undeleted sets it
    ''' lists. It returns 0 when the login fails or no sets exist, and the combo text then prompts
    ''' the user.
    ''' </summary>
    Private Function SetupCRSResultSets(ByVal DSKeyToSelect As Integer) As Integer
        ' returns the number of result sets available
        ' note that DSKey to select <=0 means just select the  first one
        Dim NumResultSets As Integer = 0
        cmbCRSResultSets.Items.Clear()
        If IsGoodLogin() Then
            Using dsNew As DataSet = MyState.MyCRS.GetClubData(MyState.CRS_ClubKey, State.CRS_Password)
                If dsNew IsNot Nothing AndAlso dsNew.Tables.Contains("tblDataSets") Then
                    Using dt As DataTable = dsNew.Tables("tblDataSets")
                        If dt.Rows.Count < 1 Then
                            cmbCRSResultSets.Text = "Make first result set"
                        Else
                            ' Keeps only current rows whose Deleted column is false, sorted with
                            ' the oldest LastTimeUsed first.
                            Using dv As New DataView(dt, "Not Deleted", "LastTimeUsed", DataViewRowState.CurrentRows)
                                Dim drv As System.Data.DataRowView
                                If dv.Count < 1 Then
                                    cmbCRSResultSets.Text = "Make first result set"
                                Else
                                    NumResultSets = dv.Count
                                    Dim ItemToSelectIndex As Integer = 0
                                    ' Walking the view backwards adds the most recently used set
                                    ' first.
                                    For i As Integer = dv.Count - 1 To 0 Step -1
                                        ' go thru in reverse, so always sort in descending order
                                        drv = dv(i)
                                        Dim rsd As New ResultSetDetails(DirectCast(drv.Item("DSKey"), Integer), _
                                                                        DirectCast(drv("ClubKey"), Integer), _
                                                                        DirectCast(drv("DSName"), String), _
                                                                        DirectCast(drv.Item("DSNotes"), String), _
                                                                        DirectCast(drv.Item("LastTimeUsed"), Date))
                                        Dim ind As Integer = cmbCRSResultSets.Items.Add(rsd)
                                        ' Suppose sets 4, 7 and 9 were used in that order. They
                                        ' are added as 9, 7, 4. With DSKeyToSelect = 7 the match
                                        ' is at index 1. With 0 nothing matches, index 0 stays,
                                        ' and set 9, the latest, is selected.
                                        If DirectCast(drv.Item("DSKey"), Integer) = DSKeyToSelect Then ItemToSelectIndex = ind
                                    Next
                                    cmbCRSResultSets.SelectedIndex = ItemToSelectIndex
                                    ' State.CRS_DSKey always follows the set just selected.
                                    State.CRS_DSKey = CType(cmbCRSResultSets.SelectedItem, ResultSetDetails).DSKey
                                End If
                            End Using
                        End If

                    End Using
                End If
            End Using
        Else
            cmbCRSResultSets.Text = "Log in to see result sets"
        End If


        Return NumResultSets
    End Function
#End Region

    Private Sub btnCRSAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCRSAdmin.Click
        Try
            ' Opens the admin URL with the system's default handler for it.
            Process.Start(State.CRS_AdminURL)
        Catch ex As Exception
            ' not a disaster - tell the user where they can go via a browser.
            Dim sb As New StringBuilder
            sb.AppendLine("RENDALOR cannot open a browser.")
            ' Placeholder {1} is the line break and {0} is the URL, so the address appears on its
            ' own line for the user to type into a browser.
            sb.AppendFormat("To administer your Club Results Service account or set up a new account{1}go to {0}", State.CRS_AdminURL, vbCrLf)
            MessageBox.Show(sb.ToString, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region
End Class
